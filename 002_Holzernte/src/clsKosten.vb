' Holds the rate and result objects of a timber-harvest cost calculation, all nested in clsKosten:
' a per-species surcharge register (clsZuschlagB), a piece-rate holder (EST) with its list of
' Stueck items, a family of cable-tariff holders derived from Seil, a time-based holder (Zeit) and
' a flat result row (clsResultatKostZeitDetail). EST, Seil and its subclasses, Zeit and Stueck
' each receive a clsTeilarbeit in their constructor and keep it in a public field.
' Seil.CheckSeillinie and the Zeit helpers read settings through that field and report errors and
' hints to it. The lists these classes keep are Hashtables with boxed Short keys in which the
' first entry for a key stays and later adds with the same key are dropped without notice. Most
' members are plain properties without range checks, and CheckSeillinie is the one method here
' that checks values and fills missing ones from a default table.
Option Strict On
Option Explicit On

Imports netHiebMDBzuKostenrechnung
Imports netHiebMDBzuKostenrechnung.clsKostenrechnung
Imports netHiebMDBzuKostenrechnung.clsTeilarbeit
Imports WK01
Imports WK02
Imports WK01.clsWaldKalk01
Imports WK02.clsWaldKalk02
Imports WK02.clsSeilTarifWV

''' <summary>
''' clsKosten has no fields or methods of its own; it only groups the nested public classes, so
''' callers name them as clsKosten.EST, clsKosten.Seil, clsKosten.Zeit and so on.
''' </summary>
Public Class clsKosten
#Region "Deklarationen"

#Region "Klasse clsZuschlagB"
    ' Name:     clsZuschlagB
    ' Funktion: liegt über jeder Klasse, in der ein Zuschlag_B berücksichtigt werden muss:
    '               - Teilarbeiten in klsTeilarbeit
    '                   - clsEST         (entrindet und unentrindet)
    '                   - clsSeilTarifWV (entrindet und unentrindet)
    '                   - clsSeilTarifKSV (entrindet und unentrindet)

    Public Class clsZuschlagB

        ' Deklarationen:
        Private shtBaumartID As Short
        ''' <summary>
        ''' Each instance serves two roles at once: these fields describe one surcharge entry, while
        ''' htListe turns the instance into a register of such entries. Entries built by Hinzufügen
        ''' get their own empty list, so the register is always the instance on which Hinzufügen was
        ''' called.
        ''' </summary>
        Private blnEntrindet As Boolean
        ''' <summary>
        ''' Stored as given and returned unchanged by the two getters; no rounding, sign check or
        ''' summing happens in this class despite the field name.
        ''' </summary>
        Private sngSummeZuschlagB As Single
        ''' <summary>
        ''' Stored per entry, but neither getter looks at it, so two height levels of one species
        ''' cannot be told apart by the lookups below.
        ''' </summary>
        Private shtHoehenStufe As Short
        ''' <summary>
        ''' Keys are boxed Short species IDs. A Hashtable treats a boxed Integer 5 and a boxed Short
        ''' 5 as different keys, so every add, lookup and remove here passes a Short. Calling with
        ''' an Integer would silently miss the entry.
        ''' </summary>
        Private htListe As Hashtable = New Hashtable

        ' Konstruktor:
        Public Sub New()

        End Sub

        ' Methoden:
        Public Sub Hinzufügen(ByVal shtBA As Short, ByVal blnEntrindet As Boolean, ByVal shtHoehenStufe As Short, ByVal sngZuschlag_pz As Single)
            ' Builds a fresh entry from the four arguments. The entry's own htListe stays empty,
            ' and only the outer register stores it.
            Dim oZuschlagB As New clsZuschlagB
            oZuschlagB.BaumartID = shtBA
            oZuschlagB.Entrindet = blnEntrindet
            oZuschlagB.HoehenStufe = shtHoehenStufe
            oZuschlagB.SummeZuschlag_pz = sngZuschlag_pz

            ' The first entry for a species wins. A second call for the same species is dropped,
            ' even with another Entrindet flag or another value, so one species can never hold a
            ' debarked and an undebarked surcharge at the same time. To replace an entry, call
            ' Entfernen first.
            If Not htListe.ContainsKey(shtBA) Then
                htListe.Add(shtBA, oZuschlagB)
            End If
        End Sub
        ''' <summary>
        ''' Stores the passed object itself under its current BaumartID, so later changes made
        ''' through the caller's reference show up in the register. The same first-entry-wins rule
        ''' applies.
        ''' </summary>
        Public Sub Hinzufügen(ByVal oZuschlagB As clsZuschlagB)
            If Not htListe.ContainsKey(oZuschlagB.BaumartID) Then
                htListe.Add(oZuschlagB.BaumartID, oZuschlagB)
            End If
        End Sub

        ''' <summary>
        ''' Removing a species that is not in the list, or removing from an empty list, leaves the
        ''' register unchanged and raises nothing.
        ''' </summary>
        Public Sub Entfernen(ByVal shtBA As Short)
            If htListe.Count > 0 Then
                If htListe.ContainsKey(shtBA) Then
                    htListe.Remove(shtBA)
                End If
            End If
        End Sub

        ' Eigenschaften:
        Public Property BaumartID() As Short
            Get
                Return shtBaumartID
            End Get
            Set(ByVal Value As Short)
                shtBaumartID = Value
            End Set
        End Property
        Public Property Entrindet() As Boolean
            Get
                Return blnEntrindet
            End Get
            Set(ByVal Value As Boolean)
                blnEntrindet = Value
            End Set
        End Property
        Public Property SummeZuschlag_pz() As Single
            Get
                Return sngSummeZuschlagB
            End Get
            Set(ByVal Value As Single)
                sngSummeZuschlagB = Value
            End Set
        End Property
        Public Property HoehenStufe() As Short
            Get
                Return shtHoehenStufe
            End Get
            Set(ByVal Value As Short)
                shtHoehenStufe = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored surcharge only if the entry for this species was added with Entrindet
        ''' = True, and 0 in every other case. Example: after Hinzufügen(5, True, 2, 12.5), this
        ''' returns 12.5 for species 5, while GetZuschlagB_unentrindet(5) returns 0.
        ''' </summary>
        Public Function GetZuschlagB_entrindet(ByVal shtBaumart As Short) As Single

            GetZuschlagB_entrindet = 0
            Dim oZuschlag As New clsZuschlagB
            ' Species 0 always gives 0, even if an entry was stored under key 0, so 0 acts as "no
            ' species" for both getters.
            If shtBaumart <> 0 AndAlso htListe IsNot Nothing AndAlso htListe.Count > 0 Then
                ' For a missing key the Hashtable indexer returns Nothing, and CType passes
                ' Nothing through without an exception, so the following Nothing check covers
                ' species that were never added.
                oZuschlag = CType(htListe(shtBaumart), clsZuschlagB)
                If oZuschlag IsNot Nothing Then
                    ' The BaumartID comparison matters only for entries added through the object
                    ' overload: if a stored object's BaumartID was changed after adding, it no
                    ' longer matches its key and is not returned.
                    If oZuschlag.Entrindet = True And oZuschlag.BaumartID = shtBaumart Then
                        GetZuschlagB_entrindet = oZuschlag.SummeZuschlag_pz
                    End If
                End If
            End If ' If shtBaumart <> 0 And Not htListe Is Nothing Then
            oZuschlag = Nothing
        End Function
        ''' <summary>
        ''' Mirror of GetZuschlagB_entrindet for entries added with Entrindet = False. Example:
        ''' after Hinzufügen(7, False, 1, 8), this returns 8 for species 7 and
        ''' GetZuschlagB_entrindet(7) returns 0.
        ''' </summary>
        Public Function GetZuschlagB_unentrindet(ByVal shtBaumart As Short) As Single

            GetZuschlagB_unentrindet = 0
            Dim oZuschlag As New clsZuschlagB
            If shtBaumart <> 0 AndAlso htListe IsNot Nothing AndAlso htListe.Count > 0 Then
                oZuschlag = CType(htListe(shtBaumart), clsZuschlagB)
                If oZuschlag IsNot Nothing Then
                    ' Uses the non-short-circuit And; both sides are cheap property reads, so the
                    ' result is the same as with AndAlso.
                    If oZuschlag.Entrindet = False And oZuschlag.BaumartID = shtBaumart Then
                        GetZuschlagB_unentrindet = oZuschlag.SummeZuschlag_pz
                    End If
                End If
            End If ' If shtBaumart <> 0 And Not htListe Is Nothing Then
            oZuschlag = Nothing

        End Function

        ''' <summary>
        ''' The Integer count is narrowed to Short; with VB's default overflow checks, a register
        ''' with more than 32767 entries would raise an OverflowException here.
        ''' </summary>
        Public ReadOnly Property Anzahl() As Short
            Get
                Return CType(htListe.Count, Short)
            End Get
        End Property

        ''' <summary>
        ''' Hands out the live table and not a copy: entries a caller adds or removes through it
        ''' change this register and skip the duplicate check of Hinzufügen.
        ''' </summary>
        Public Function GetListeZuschlagB() As Hashtable
            Return htListe
        End Function

    End Class ' Public Class clsZuschlagB
#End Region ' CLASS clsZuschlagB

#Region "Klasse clsEST"
    ' Klasse zur Berechnung der Informationen, die zur Holzernte-Kontrolle benötigt wird.
    ', -> Teil aus der ehemaligen Klasse clsHolzernteKontrolle
    Public Class EST

        ' Deklarationen 

        Public Teilarbeit As clsTeilarbeit

        ''' <summary>
        ''' Surcharge register of this piece-rate holder, created empty by the constructor. As a
        ''' public field it can be replaced or set to Nothing from outside, which would break later
        ''' lookups on it.
        ''' </summary>
        Public ZuschlagB As clsZuschlagB


        ''' <summary>
        ''' Piece-rate items keyed by their KostenartID (Short), at most one Stueck per cost type.
        ''' Created in the constructor, so the list methods below never meet Nothing.
        ''' </summary>
        Private htStücksatzListe As Hashtable
        ''' <summary>
        ''' This and the following fields are plain values with no checks in this class; a zero
        ''' simply stays zero.
        ''' </summary>
        Private sngWerkzeug_EURh As Single
        Private sngGarantieLohn_EURh As Single
        Private sngVerdienstGrenze_EURh As Single
        Private sngGeldFaktorArbeiter As Single
        Private sngGeldFaktorMotorsaege As Single
        Private sngZeitgrad_pz As Single
        Private sngSockellohn_EURh As Single
        Private sngVorliefEntfIL_m As Single
        Private sngVorliefEntfIS_m As Single
        Private sngStosslaengeIS_m As Single
        ''' <summary>
        ''' Stored as a flag next to a class threshold held as text; nothing in EST parses or
        ''' compares EntrindAbKlasse.
        ''' </summary>
        Private blnEntrindManuell As Boolean
        Private strEntrindAbKlasse As String
        ''' <summary>
        ''' The three debarking percentages are Short while the other percentages here are Single,
        ''' so fractional values cannot be stored in them.
        ''' </summary>
        Private shtEntrindImSaft_pz As Short
        Private shtEntrindAusserSaft_pz As Short
        Private shtEntrindNachtraeglich_pz As Short
        Private sngZuschlagA_pz As Single
        Private sngZuschlagSth_pz As Single
        Private sngZuschlagUnternehmer_pz As Single
        Private sngLohnNebenKosten_pz As Single
        Private shtGruppengroesse As Short
        Private sngLohn_EURh As Single
        Private sngMSSatz_EURh As Single
        Private sngMwSteuer_pz As Single
        ''' <summary>
        ''' MwSteuerID and MwSteuer_pz are stored independently; this class does not enforce that
        ''' the rate is set whenever the flag is set.
        ''' </summary>
        Private blnMwStID As Boolean
        Public Property MwSteuerID() As Boolean
            Get
                Return blnMwStID
            End Get
            Set(ByVal Value As Boolean)
                blnMwStID = Value
            End Set
        End Property
        Public Property MwSteuer_pz() As Single
            Get
                Return sngMwSteuer_pz
            End Get
            Set(ByVal Value As Single)
                sngMwSteuer_pz = Value
            End Set
        End Property
        Public Property ZuschlagUnternehmer_pz() As Single
            Get
                Return sngZuschlagUnternehmer_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagUnternehmer_pz = Value
            End Set
        End Property
        Public Property MSSatz_EURh() As Single
            Get
                Return sngMSSatz_EURh
            End Get
            Set(ByVal Value As Single)
                sngMSSatz_EURh = Value
            End Set
        End Property
        Public Property Lohn_EURh() As Single
            Get
                Return sngLohn_EURh
            End Get
            Set(ByVal Value As Single)
                sngLohn_EURh = Value
            End Set
        End Property
        Public Property Werkzeug_EURh() As Single
            Get
                Return sngWerkzeug_EURh
            End Get
            Set(ByVal Value As Single)
                sngWerkzeug_EURh = Value
            End Set
        End Property
        Public Property GarantieLohn_EURh() As Single
            Get
                Return sngGarantieLohn_EURh
            End Get
            Set(ByVal Value As Single)
                sngGarantieLohn_EURh = Value
            End Set
        End Property
        Public Property VerdienstGrenze_EURh() As Single
            Get
                Return sngVerdienstGrenze_EURh
            End Get
            Set(ByVal Value As Single)
                sngVerdienstGrenze_EURh = Value
            End Set
        End Property
        Public Property GeldFaktorArbeiter_CtMin() As Single
            Get
                Return sngGeldFaktorArbeiter
            End Get
            Set(ByVal Value As Single)
                sngGeldFaktorArbeiter = Value
            End Set
        End Property
        Public Property GeldFaktorMotorsaege_CtMin() As Single
            Get
                Return sngGeldFaktorMotorsaege
            End Get
            Set(ByVal Value As Single)
                sngGeldFaktorMotorsaege = Value
            End Set
        End Property
        Public Property Zeitgrad_pz() As Single
            Get
                Return sngZeitgrad_pz
            End Get
            Set(ByVal Value As Single)
                sngZeitgrad_pz = Value
            End Set
        End Property
        Public Property Sockellohn_EURh() As Single
            Get
                Return sngSockellohn_EURh
            End Get
            Set(ByVal Value As Single)
                sngSockellohn_EURh = Value
            End Set
        End Property
        Public Property ZuschlagA_pz() As Single
            Get
                Return sngZuschlagA_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagA_pz = Value
            End Set
        End Property

        Public Property VorliefEntfIL_m() As Single
            Get
                Return sngVorliefEntfIL_m
            End Get
            Set(ByVal Value As Single)
                sngVorliefEntfIL_m = Value
            End Set
        End Property
        Public Property VorliefEntfIS_m() As Single
            Get
                Return sngVorliefEntfIS_m
            End Get
            Set(ByVal Value As Single)
                sngVorliefEntfIS_m = Value
            End Set
        End Property
        Public Property StosslaengeIS_m() As Single
            Get
                Return sngStosslaengeIS_m
            End Get
            Set(ByVal Value As Single)
                sngStosslaengeIS_m = Value
            End Set
        End Property
        Public Property EntrindManuell() As Boolean
            Get
                Return blnEntrindManuell
            End Get
            Set(ByVal Value As Boolean)
                blnEntrindManuell = Value
            End Set
        End Property
        Public Property EntrindAbKlasse() As String
            Get
                Return strEntrindAbKlasse
            End Get
            Set(ByVal Value As String)
                strEntrindAbKlasse = Value
            End Set
        End Property
        Public Property EntrindImSaft_pz() As Short
            Get
                Return shtEntrindImSaft_pz
            End Get
            Set(ByVal Value As Short)
                shtEntrindImSaft_pz = Value
            End Set
        End Property
        Public Property EntrindAusserSaft_pz() As Short
            Get
                Return shtEntrindAusserSaft_pz
            End Get
            Set(ByVal Value As Short)
                shtEntrindAusserSaft_pz = Value
            End Set
        End Property
        Public Property EntrindNachtraeglich_pz() As Short
            Get
                Return shtEntrindNachtraeglich_pz
            End Get
            Set(ByVal Value As Short)
                shtEntrindNachtraeglich_pz = Value
            End Set
        End Property
        Public Property ZuschlagSth_pz() As Single
            Get
                Return sngZuschlagSth_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagSth_pz = Value
            End Set
        End Property
        Public Property LohnNebenKosten_pz() As Single
            Get
                Return sngLohnNebenKosten_pz
            End Get
            Set(ByVal Value As Single)
                sngLohnNebenKosten_pz = Value
            End Set
        End Property
        Public Property Gruppengroesse() As Short
            Get
                Return shtGruppengroesse
            End Get
            Set(ByVal Value As Short)
                shtGruppengroesse = Value
            End Set
        End Property
        ' Konstruktor
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            ' All three references are set here, so ZuschlagB and the piece-rate list exist from
            ' the start; oTeilarbeit is stored without a Nothing check.
            Teilarbeit = oTeilarbeit
            ZuschlagB = New clsZuschlagB
            htStücksatzListe = New Hashtable
        End Sub

        ' Handle Hashtable
        Public Function GetStücksatzListe() As Hashtable

            ' Returns the live table, so changes made by the caller act directly on this holder's
            ' list.
            Return htStücksatzListe

        End Function
        ''' <summary>
        ''' Keyed by the KostenartID at the time of adding. Changing the item's KostenartID
        ''' afterwards does not move it to another key, and a second item with a KostenartID already
        ''' present is dropped.
        ''' </summary>
        Public Sub StücksatzHinzufügen(ByVal oStücksatz As clsKosten.Stueck)
            If Not htStücksatzListe.ContainsKey(oStücksatz.KostenartID) Then
                htStücksatzListe.Add(oStücksatz.KostenartID, oStücksatz)
            End If
        End Sub
        ''' <summary>
        ''' Uses the same Short key type as StücksatzHinzufügen; a missing ID or an empty list
        ''' leaves the table unchanged.
        ''' </summary>
        Public Sub StücksatzEntfernen(ByVal shtKostenartID As Short)
            If htStücksatzListe.Count > 0 Then
                If htStücksatzListe.ContainsKey(shtKostenartID) Then
                    htStücksatzListe.Remove(shtKostenartID)
                End If
            End If
        End Sub

    End Class ' Public Class clsEST
#End Region

#Region "Klasse clsSeilTarif"
    ''' <summary>
    ''' Base holder for cable tariffs: it keeps rates, the group size and three result values, and
    ''' CheckSeillinie checks them against the clsTeilarbeit. The subclasses below add fields only;
    ''' none of them changes CheckSeillinie.
    ''' </summary>
    Public Class Seil

        ' Deklarationen
        Public Teilarbeit As clsTeilarbeit
        ''' <summary>
        ''' Group size and tariff ID are stored here but are not read by CheckSeillinie, which takes
        ''' the tariff from Teilarbeit.TarifIDSeil instead.
        ''' </summary>
        Private shtGruppengroesse As Short
        Private shtTarifID As Short

        ''' <summary>
        ''' The three rates below start at 0. CheckSeillinie may fill GarantieLohn and
        ''' VerdienstGrenze from the default table and reports any that remain zero or negative as
        ''' hints.
        ''' </summary>
        Private sngWerkzeug_EURh As Single
        Private sngGarantieLohn_EURh As Single
        Private sngVerdienstGrenze_EURh As Single

        ''' <summary>
        ''' The worker and chainsaw factors trigger the default filling in CheckSeillinie when
        ''' either of them is zero or negative.
        ''' </summary>
        Private sngGeldFaktorArbeiter As Single
        Private sngGeldFaktorMotorsaege As Single
        Private sngZeitgrad_pz As Single
        ''' <summary>
        ''' Never filled by default; CheckSeillinie only adds a hint when it is zero or negative.
        ''' </summary>
        Private sngMietsatzMaschine_EURpMas As Single

        ''' <summary>
        ''' Used by CheckSeillinie in two ways: a positive value allows the default filling of money
        ''' factors, and for EinsatzartID 1 a zero or negative value produces a hint.
        ''' </summary>
        Private sngLohnNebenKosten_pz As Single
        Private sngZuschlagUnternehmer_pz As Single
        ''' <summary>
        ''' Cost type of this tariff, stored without check.
        ''' </summary>
        Private shtKostenartID As Short

        ''' <summary>
        ''' Result values kept for the caller; nothing in this class computes or checks them.
        ''' </summary>
        Private sngZeitGesamt As Single
        Private sngKostenLohn As Single
        Private sngKostenSach As Single
        Private sngMwSteuer_pz As Single
        Private blnMwStID As Boolean

        ''' <summary>
        ''' CheckSeillinie does not read this flag or MwSteuer_pz; its VAT hint checks
        ''' Teilarbeit.MwSt_pz.
        ''' </summary>
        Public Property MwSteuerID() As Boolean
            Get
                Return blnMwStID
            End Get
            Set(ByVal Value As Boolean)
                blnMwStID = Value
            End Set
        End Property
        Public Property MwSteuer_pz() As Single
            Get
                Return sngMwSteuer_pz
            End Get
            Set(ByVal Value As Single)
                sngMwSteuer_pz = Value
            End Set
        End Property

        ' Konstruktor
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)

            ' Only stores the reference; every number starts at 0. A fresh instance therefore
            ' collects several hints from CheckSeillinie until its rates are set.
            Teilarbeit = oTeilarbeit

        End Sub

        ' Eigenschaften
        Public Property KostenLohn() As Single
            Get
                Return sngKostenLohn
            End Get
            Set(ByVal Value As Single)
                sngKostenLohn = Value
            End Set
        End Property
        Public Property KostenSach() As Single
            Get
                Return sngKostenSach
            End Get
            Set(ByVal Value As Single)
                sngKostenSach = Value
            End Set
        End Property
        Public Property KostenartID() As Short
            Get
                Return shtKostenartID
            End Get
            Set(ByVal Value As Short)
                shtKostenartID = Value
            End Set
        End Property


        Public Property ZuschlagUnternehmer_pz() As Single
            Get
                Return sngZuschlagUnternehmer_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagUnternehmer_pz = Value
            End Set
        End Property
        Public Property TarifID() As Short
            Get
                Return shtTarifID
            End Get
            Set(ByVal Value As Short)
                shtTarifID = Value
            End Set
        End Property
        Public Property Werkzeug_EURh() As Single
            Get
                Return sngWerkzeug_EURh
            End Get
            Set(ByVal Value As Single)
                sngWerkzeug_EURh = Value
            End Set
        End Property
        Public Property GarantieLohn_EURh() As Single
            Get
                Return sngGarantieLohn_EURh
            End Get
            Set(ByVal Value As Single)
                sngGarantieLohn_EURh = Value
            End Set
        End Property
        Public Property VerdienstGrenze_EURh() As Single
            Get
                Return sngVerdienstGrenze_EURh
            End Get
            Set(ByVal Value As Single)
                sngVerdienstGrenze_EURh = Value
            End Set
        End Property

        Public Property GeldFaktorArbeiter_CtMin() As Single
            Get
                Return sngGeldFaktorArbeiter
            End Get
            Set(ByVal Value As Single)
                sngGeldFaktorArbeiter = Value
            End Set
        End Property
        Public Property GeldFaktorMotorsaege_CtMin() As Single
            Get
                Return sngGeldFaktorMotorsaege
            End Get
            Set(ByVal Value As Single)
                sngGeldFaktorMotorsaege = Value
            End Set
        End Property
        Public Property Zeitgrad_pz() As Single
            Get
                Return sngZeitgrad_pz
            End Get
            Set(ByVal Value As Single)
                sngZeitgrad_pz = Value
            End Set
        End Property
        Public Property MietsatzMaschine_EURpMas() As Single
            Get
                Return sngMietsatzMaschine_EURpMas
            End Get
            Set(ByVal Value As Single)
                sngMietsatzMaschine_EURpMas = Value
            End Set
        End Property

        Public Property LohnNebenKosten_pz() As Single
            Get
                Return sngLohnNebenKosten_pz
            End Get
            Set(ByVal Value As Single)
                sngLohnNebenKosten_pz = Value
            End Set
        End Property

        Public Property Gruppengroesse() As Short
            Get
                Return shtGruppengroesse
            End Get
            Set(ByVal Value As Short)
                shtGruppengroesse = Value
            End Set
        End Property

        ''' <summary>
        ''' Checks this tariff against its Teilarbeit, records errors and hints there, and may write
        ''' default money factors into Me. Needs a non-Nothing Teilarbeit. htLTW is read only inside
        ''' the default block, so a Nothing table fails only when that block is entered.
        ''' Nachkalkulation = True skips the time-degree check.
        ''' </summary>
        Public Function CheckSeillinie(ByVal htLTW As Hashtable, ByVal Nachkalkulation As Boolean) As Boolean

            Dim strTaArt As String, strText As String
            Dim strSubName As String = "M6; TeilarbeitNr = " & CStr(Teilarbeit.ID) & " "
            ' Counts the errors before any check. The return value compares the later error
            ' count against this count, so the result is True exactly when this call added no
            ' error.
            Dim intCount As Integer = Teilarbeit.GetFehlerliste.Count

            ' The tariff and time-degree checks run only for TeilarbeitArtID 30; other types go
            ' straight to the default filling and the hints.
            If Teilarbeit.TeilarbeitArtID = 30 Then ' Set in InfoM6.xls und in clsFunktionen.TeilarbeitDefinition

                ' A tariff of 0 is an error. In the default block below a tariff of 0 also falls
                ' through the Select Case, so the worker factor is not filled.
                If Teilarbeit.TarifIDSeil = 0 Then
                    strText = " Keine Tarif-Angabe"
                    Teilarbeit.FehlerHinzufügen(strText)
                End If

                ' For a post-calculation the time degree is not checked, so a zero Zeitgrad_pz
                ' passes there without an error.
                If Nachkalkulation = False Then
                    If Me.Zeitgrad_pz <= 0 Then
                        strText = " Zeitgrad = 0"
                        Teilarbeit.FehlerHinzufügen(strText)
                    End If
                End If

            End If
            ' Defaults are taken from htLTW only when LohnNebenKosten_pz is positive and the
            ' worker or the chainsaw factor is zero or negative. If both factors are already
            ' set, nothing is filled and DatenVeraendert stays untouched.
            If LohnNebenKosten_pz > 0 And (GeldFaktorArbeiter_CtMin <= 0 Or GeldFaktorMotorsaege_CtMin <= 0) Then
                ' An empty default table gives an error instead of defaults; the hints below then
                ' still report the values that remain zero.
                If htLTW.Count > 0 Then
                    If Me.GeldFaktorArbeiter_CtMin <= 0 Then
                        ' The default worker factor depends on the tariff: tariff 10 takes key 22,
                        ' any tariff above 10 takes key 21, and tariffs below 10 leave the factor
                        ' unchanged. Example: TarifIDSeil = 12 and GeldFaktorArbeiter_CtMin = 0
                        ' give the value stored under key 21.
                        Select Case Teilarbeit.TarifIDSeil
                            Case 10
                                ' The keys are Integer literals, so the table must be keyed by
                                ' Integer. A missing key yields Nothing, and CSng(Nothing) gives
                                ' 0, so the factor stays 0 and the hint below reports it.
                                Me.GeldFaktorArbeiter_CtMin = CSng(htLTW.Item(22))
                            Case Is > 10
                                Me.GeldFaktorArbeiter_CtMin = CSng(htLTW.Item(21))
                        End Select
                    End If
                    ' The chainsaw default comes from the same key for every tariff, and only when
                    ' the current value is zero or negative; a positive value set by the caller is
                    ' kept.
                    If Me.GeldFaktorMotorsaege_CtMin <= 0 Then
                        Me.GeldFaktorMotorsaege_CtMin = CSng(htLTW.Item(30))
                    End If
                    ' The guaranteed wage and the earnings limit are only filled here, inside the
                    ' block that the money factors open, so a zero guaranteed wage with both
                    ' factors set stays zero and is only reported as a hint.
                    If Me.GarantieLohn_EURh <= 0 Then
                        Me.GarantieLohn_EURh = CSng(htLTW.Item(26))
                    End If
                    If Me.VerdienstGrenze_EURh <= 0 Then
                        Me.VerdienstGrenze_EURh = CSng(htLTW.Item(25))
                    End If
                    ' Set as soon as the table has entries, even if no value actually changed, for
                    ' example when the tariff is below 10 and only the worker factor was missing.
                    Teilarbeit.DatenVeraendert = True
                Else
                    strText = " Keine Geldfaktoren aus Vorgabedatei netHieb.Def1LohnTarif vorhanden"
                    Teilarbeit.FehlerHinzufügen(strText)
                End If
            End If
            ' Hinweis
            If Me.GarantieLohn_EURh <= 0 Then
                strTaArt = " Garantielohn = 0 "
                Teilarbeit.HinweisHinzufügen(strTaArt)
            End If
            If Me.VerdienstGrenze_EURh <= 0 Then
                strTaArt = " Verdienstbegrenzung = 0 "
                Teilarbeit.HinweisHinzufügen(strTaArt)
            End If
            If Me.GeldFaktorArbeiter_CtMin <= 0 Then
                strTaArt = " Lohn = 0"
                Teilarbeit.HinweisHinzufügen(strTaArt)
            End If
            ' Checked for every tariff and use type, since no default exists for the machine rate.
            If Me.MietsatzMaschine_EURpMas <= 0 Then
                strTaArt = " Mietsatz Maschine = 0"
                Teilarbeit.HinweisHinzufügen(strTaArt)
            End If
            ' EinsatzartID 1 checks only the wage overheads; every other value checks the
            ' contractor surcharge and the VAT rate instead.
            If Teilarbeit.EinsatzartID = 1 Then
                If Me.LohnNebenKosten_pz <= 0 Then
                    strTaArt = "Lohnnebenkosten = 0"
                    Teilarbeit.HinweisHinzufügen(strTaArt)
                End If
            Else
                If Me.ZuschlagUnternehmer_pz <= 0 Then
                    strTaArt = "Unternehmerzuschlag = 0"
                    Teilarbeit.HinweisHinzufügen(strTaArt)
                End If
                ' Reads the VAT rate of the Teilarbeit, not this tariff's MwSteuer_pz, so setting
                ' only Me.MwSteuer_pz does not silence this hint.
                If Teilarbeit.MwSt_pz <= 0 Then
                    strTaArt = "Mehrwertsteuer = 0"
                    Teilarbeit.HinweisHinzufügen(strTaArt)
                End If
            End If

            ' Hints added above do not change the error count. A tariff with only hints still
            ' passes.
            Return (Teilarbeit.GetFehlerliste.Count = intCount)

        End Function

        ''' <summary>
        ''' Result value like KostenLohn and KostenSach; CheckSeillinie neither reads nor sets it.
        ''' </summary>
        Public Property ZeitGesamt() As Single
            Get
                Return sngZeitGesamt
            End Get
            Set(ByVal Value As Single)
                sngZeitGesamt = Value
            End Set
        End Property

    End Class ' Public Class clsSeilTarif
    ''' <summary>
    ''' Adds a species surcharge register and a percentage surcharge to the base tariff, and passes
    ''' both on to SeilTarifWV.
    ''' </summary>
    Public Class SeilTarifKSV
        Inherits Seil

        ''' <summary>
        ''' Each instance gets its own empty register when it is constructed. It is a public field,
        ''' so it can be replaced from outside.
        ''' </summary>
        Public ZuschlagB As New clsKosten.clsZuschlagB

        Private sngZuschlagA_pz As Single

        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            ' The base constructor only stores the Teilarbeit; all numbers of the new tariff start
            ' at 0.
            MyBase.New(oTeilarbeit)
        End Sub

        Public Property ZuschlagA_pz() As Single
            Get
                Return sngZuschlagA_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagA_pz = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds a correction factor and per-tree surcharges for worker and chainsaw to the base tariff.
    ''' It derives from Seil directly, so it has no ZuschlagB register and no ZuschlagA_pz.
    ''' </summary>
    Public Class SeilTarifWIND
        Inherits Seil

        ' Deklarationen
        Private sngKorrFaktSchlepper As Single
        ''' <summary>
        ''' The two per-tree surcharges are stored as given; no method here turns them into time or
        ''' money.
        ''' </summary>
        Private sngZuschlagArbeiter As Single
        Private sngZuschlagMotorsaege As Single

        ' Konstruktor
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            MyBase.New(oTeilarbeit)
        End Sub
        ' Eigenschaften
        Public Property KorrFaktSchlepper() As Single
            Get
                Return sngKorrFaktSchlepper
            End Get
            Set(ByVal Value As Single)
                sngKorrFaktSchlepper = Value
            End Set
        End Property
        Public Property ZuschlagArbeiter_MinproBaum() As Single
            Get
                Return sngZuschlagArbeiter
            End Get
            Set(ByVal Value As Single)
                sngZuschlagArbeiter = Value
            End Set
        End Property
        Public Property ZuschlagMotorsaege_MinproBaum() As Single
            Get
                Return sngZuschlagMotorsaege
            End Get
            Set(ByVal Value As Single)
                sngZuschlagMotorsaege = Value
            End Set
        End Property
    End Class ' Public Class SeilTarifWIND

    ''' <summary>
    ''' Extends SeilTarifWIND with a skidding distance and inherits the per-tree surcharges and the
    ''' correction factor.
    ''' </summary>
    Public Class SeilTarifMGV
        Inherits SeilTarifWIND

        ' Deklarationen
        Private sngRueckeEntfernung As Single

        ' Konstruktor
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            MyBase.New(oTeilarbeit)
        End Sub
        ' Eigenschaften
        Public Property RueckeEntfernung_m() As Single
            Get
                Return sngRueckeEntfernung
            End Get
            Set(ByVal Value As Single)
                sngRueckeEntfernung = Value
            End Set
        End Property
    End Class ' Public Class SeilTarifMGV

    ''' <summary>
    ''' Inherits the register and ZuschlagA_pz from SeilTarifKSV and adds percentage surcharges for
    ''' worker and chainsaw plus a per-species list of flags.
    ''' </summary>
    Public Class SeilTarifWV
        Inherits SeilTarifKSV

        ' Beachtet Zusatzzuschläge für
        '   - Arbeiter
        '   - Motorsäge
        '   - Varianten Kurzholz bis 2,14m aufgearbeitet und Vermessung
        ' Konzept:  - Klasse nur für Seiltarif Web INBW und TBNW
        '           - Bearbeitung offen für alle Tarife: check ZuschlagProBArt...

        ' Deklarationen
        Private sngZuschlagArbeiter_pz As Single
        ''' <summary>
        ''' Percentage surcharges stored as given; nothing here checks them.
        ''' </summary>
        Private sngZuschlagMotorsaege_pz As Single

        ''' <summary>
        ''' Public field and also returned by GetBAZuschlagListe. Entries written to it directly
        ''' skip the duplicate check of ZuschlagProBArtHinzufügen and need not use Short keys, which
        ''' would make them unreachable for ZuschlagProBArtEntfernen.
        ''' </summary>
        Public htBAZuschlagListe As Hashtable
        ' Konstruktor
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            MyBase.New(oTeilarbeit)
            htBAZuschlagListe = New Hashtable
        End Sub
        ' Eigenschaften
        Public Property ZuschlagArbeiter_pz() As Single
            Get
                Return sngZuschlagArbeiter_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagArbeiter_pz = Value
            End Set
        End Property
        Public Property ZuschlagMotorsaege_pz() As Single
            Get
                Return sngZuschlagMotorsaege_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagMotorsaege_pz = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates one flag entry per species. A species already present keeps its first flags, so
        ''' to change them call ZuschlagProBArtEntfernen and then add again.
        ''' </summary>
        Public Sub ZuschlagProBArtHinzufügen(ByVal shtBA As Short, ByVal blnKurzholzAufgearbeitet As Boolean, ByVal blnVermessen As Boolean)
            Dim oBAZuschlag As New WVZuschlagProBaumart
            oBAZuschlag.BaumartID = shtBA
            oBAZuschlag.KurzholzAufgearbeitet = blnKurzholzAufgearbeitet
            oBAZuschlag.Vermessen = blnVermessen
            If Not htBAZuschlagListe.ContainsKey(shtBA) Then
                htBAZuschlagListe.Add(shtBA, oBAZuschlag)
            End If
        End Sub

        ''' <summary>
        ''' A missing species or an empty list leaves the table unchanged.
        ''' </summary>
        Public Sub ZuschlagProBArtEntfernen(ByVal shtBA As Short)
            If htBAZuschlagListe.Count > 0 Then
                If htBAZuschlagListe.ContainsKey(shtBA) Then
                    htBAZuschlagListe.Remove(shtBA)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns the live table and not a copy.
        ''' </summary>
        Public Function GetBAZuschlagListe() As Hashtable

            Return htBAZuschlagListe

        End Function
        ''' <summary>
        ''' Plain value item of the per-species list, holding a species ID and two flags; it keeps
        ''' no reference back to the tariff.
        ''' </summary>
        Public Class WVZuschlagProBaumart

            Public Sub New()

            End Sub

            ' Eigenschaften:
            Private shtBaumartID As Short
            Private blnKurzholzAufgearbeitet As Boolean

            Private blnVermessen As Boolean

            Public Property BaumartID() As Short
                Get
                    Return shtBaumartID
                End Get
                Set(ByVal Value As Short)
                    shtBaumartID = Value
                End Set
            End Property

            Public Property KurzholzAufgearbeitet() As Boolean
                Get
                    Return blnKurzholzAufgearbeitet
                End Get
                Set(ByVal Value As Boolean)
                    blnKurzholzAufgearbeitet = Value
                End Set
            End Property

            Public Property Vermessen() As Boolean
                Get
                    Return blnVermessen
                End Get
                Set(ByVal Value As Boolean)
                    blnVermessen = Value
                End Set
            End Property

        End Class
    End Class ' Public Class SeilTarifWV

#End Region ' CLASS clsSeilTarif

#Region "Klasse clsZeit"
    Public Class Zeit

        ''' <summary>
        ''' Set once by the constructor without a Nothing check. AktuStueckvolumen and
        ''' GetStueckmasseBhd_cmmR read LohnformID from it, and AktuStueckvolumen also reports
        ''' errors through it.
        ''' </summary>
        Public Teilarbeit As clsTeilarbeit

        Private shtTarifID As Short
        ''' <summary>
        ''' Together with EinheitID and Teilarbeit.LohnformID this decides which volume and diameter
        ''' the two helpers below take.
        ''' </summary>
        Private shtBezugsEinheitID As Short
        Private sngZeitbedarfArbeiter As Single
        Private sngZeitbedarfMotorsaege As Single

        Private sngZuschlag_pz As Single
        Private sngLohn_EURh As Single
        Private sngLohnNebenKosten_pz As Single
        Private sngMotorsaegeSatz_EURh As Single
        Private sngWerkzeug_EURh As Single

        Private shtGruppengroesse As Short

        Private strMaschineName As String
        Private shtIDMaschine As Short
        Private sngBezugWert As Single
        Private sngFASproMAS As Single
        Private sngMietsatzMaschine_EURpMas As Single
        Private sngSonstigeKosten As Single
        ''' <summary>
        ''' Held as Single but exposed as Short through MotormanuellID.
        ''' </summary>
        Private sngMotormanuellID As Single
        Private shtEinheitID As Short
        Private sngAnzahl As Single
        Private sngLeistungMaschine As Single

        Private sngZuschlagUnternehmer_pz As Single

        Private sngMwSteuer_pz As Single
        Private blnMwStID As Boolean

        ''' <summary>
        ''' Only stores the reference; every rate, count and ID starts at 0 and the name at Nothing.
        ''' </summary>
        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            Teilarbeit = oTeilarbeit
        End Sub

        ' Eigenschaften
        Public Property ZuschlagUnternehmer_pz() As Single
            Get
                Return sngZuschlagUnternehmer_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagUnternehmer_pz = Value
            End Set
        End Property

        Public Property LohnNebenKosten_pz() As Single
            Get
                Return sngLohnNebenKosten_pz
            End Get
            Set(ByVal Value As Single)
                sngLohnNebenKosten_pz = Value
            End Set
        End Property

        Public Property Gruppengroesse() As Short
            Get
                Return shtGruppengroesse
            End Get
            Set(ByVal Value As Short)
                shtGruppengroesse = Value
            End Set
        End Property

        Public Property MwSteuerID() As Boolean
            Get
                Return blnMwStID
            End Get
            Set(ByVal Value As Boolean)
                blnMwStID = Value
            End Set
        End Property
        Public Property MwSteuer_pz() As Single
            Get
                Return sngMwSteuer_pz
            End Get
            Set(ByVal Value As Single)
                sngMwSteuer_pz = Value
            End Set
        End Property

        Public Property TarifID() As Short
            Get
                Return shtTarifID
            End Get
            Set(ByVal Value As Short)
                shtTarifID = Value
            End Set
        End Property

        Public Property Werkzeug_EURh() As Single
            Get
                Return sngWerkzeug_EURh
            End Get
            Set(ByVal Value As Single)
                sngWerkzeug_EURh = Value
            End Set
        End Property

        Public Property MietsatzMaschine_EURpMas() As Single
            Get
                Return sngMietsatzMaschine_EURpMas
            End Get
            Set(ByVal Value As Single)
                sngMietsatzMaschine_EURpMas = Value
            End Set
        End Property

        Public Property MaschineName() As String
            Get
                Return strMaschineName
            End Get
            Set(ByVal Value As String)
                strMaschineName = Value
            End Set
        End Property

        Public Property IdMaschine() As Short
            Get
                Return shtIDMaschine
            End Get
            Set(ByVal Value As Short)
                shtIDMaschine = Value
            End Set
        End Property

        Public Property BezugsEinheitID() As Short
            Get
                Return shtBezugsEinheitID
            End Get
            Set(ByVal Value As Short)
                shtBezugsEinheitID = Value
            End Set
        End Property

        Public Property BezugWert() As Single
            Get
                Return sngBezugWert
            End Get
            Set(ByVal Value As Single)
                sngBezugWert = Value
            End Set
        End Property

        Public Property Zuschlag_pz() As Single
            Get
                Return sngZuschlag_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlag_pz = Value
            End Set
        End Property

        Public Property FASproMAS() As Single
            Get
                Return sngFASproMAS
            End Get
            Set(ByVal Value As Single)
                sngFASproMAS = Value
            End Set
        End Property

        Public Property MotormanuellID() As Short
            Get
                ' The setter only accepts a Short, so the stored Single always holds a whole
                ' number and the conversion back to Short returns it unchanged.
                Return CType(sngMotormanuellID, Short)
            End Get
            Set(ByVal Value As Short)
                sngMotormanuellID = Value
            End Set
        End Property

        Public Property EinheitID() As Short
            Get
                Return shtEinheitID
            End Get
            Set(ByVal Value As Short)
                shtEinheitID = Value
            End Set
        End Property

        Public Property Anzahl() As Single
            Get
                Return sngAnzahl
            End Get
            Set(ByVal Value As Single)
                sngAnzahl = Value
            End Set
        End Property
        Public Property LeistungMaschine() As Single
            Get
                Return sngLeistungMaschine
            End Get
            Set(ByVal Value As Single)
                sngLeistungMaschine = Value
            End Set
        End Property

        Public Property ZeitbedarfArbeiter() As Single
            Get
                Return sngZeitbedarfArbeiter
            End Get
            Set(ByVal Value As Single)
                sngZeitbedarfArbeiter = Value
            End Set
        End Property
        Public Property ZeitbedarfMotorsaege() As Single
            Get
                Return sngZeitbedarfMotorsaege
            End Get
            Set(ByVal Value As Single)
                sngZeitbedarfMotorsaege = Value
            End Set
        End Property

        Public Property Lohn_EURh() As Single
            Get
                Return sngLohn_EURh
            End Get
            Set(ByVal Value As Single)
                sngLohn_EURh = Value
            End Set
        End Property

        Public Property MotorsaegeSatz_EURh() As Single
            Get
                Return sngMotorsaegeSatz_EURh
            End Get
            Set(ByVal Value As Single)
                sngMotorsaegeSatz_EURh = Value
            End Set
        End Property

        Public Property SonstigeKosten_EUR() As Single
            Get
                Return sngSonstigeKosten
            End Get
            Set(ByVal Value As Single)
                sngSonstigeKosten = Value
            End Set
        End Property

        ''' <summary>
        ''' Picks the piece volume, the breast-height diameter and the used volume of one piece for
        ''' this time entry and returns them through the three ByRef arguments. The choice of source
        ''' values follows BezugsEinheitID, EinheitID and Teilarbeit.LohnformID. The two volumes are
        ''' rounded.
        ''' </summary>
        Public Sub AktuStueckvolumen(ByVal oStm As clsM6.clsStueckmasse, ByRef StmBhd_cmmR As Single, _
                             ByRef StmStueckmasse_EfmoR As Single, ByRef StmMasseVerwertet_EfmoR As Single)
            ' Exceptions are caught here and not passed on. The message is added to the error
            ' list of the Teilarbeit.
            Try
                ' The outputs are set to 0 first, so if an exception occurs part way, for example
                ' with oStm Nothing, the caller gets 0 for every value not yet assigned.
                StmBhd_cmmR = 0
                StmStueckmasse_EfmoR = 0
                StmMasseVerwertet_EfmoR = 0

                ' BezugsEinheitID 4 always takes the sorted volume, whatever the wage form and
                ' unit are.
                If Me.BezugsEinheitID = 4 Then ' Einheit: Efm
                    ' Rounds to two decimals, half up for positive values. Example: 0.456 gives
                    ' 45.6 + 0.5 = 46.1, Int gives 46, times 0.01 gives 0.46.
                    StmStueckmasse_EfmoR = CSng(Int(oStm.VolumenSorten_EfmoR * 100 + 0.5) * 0.01)
                Else
                    ' The long-stem volume is taken only for the pairs wage form 1 with unit 5 or
                    ' wage form 2 with unit 6; every other combination uses the sorted volume.
                    If (Teilarbeit.LohnformID = 1 And Me.EinheitID = 5) Or (Teilarbeit.LohnformID = 2 And Me.EinheitID = 6) Then
                        ' Einheit: Efm langer Stamm
                        StmStueckmasse_EfmoR = CSng(Int(oStm.XlangVolumenBaum_EfmoR * 100 + 0.5) * 0.01)
                    Else
                        ' Einheit: Ster und Efm kurz
                        StmStueckmasse_EfmoR = CSng(Int(oStm.VolumenSorten_EfmoR * 100 + 0.5) * 0.01)
                    End If
                End If
                ' The diameter uses the same pairs but ignores BezugsEinheitID. Example:
                ' BezugsEinheitID 4 with wage form 1 and unit 5 gives the sorted volume but the
                ' long-stem diameter.
                If (Teilarbeit.LohnformID = 1 And Me.EinheitID = 5) Or (Teilarbeit.LohnformID = 2 And Me.EinheitID = 6) Then
                    StmBhd_cmmR = oStm.XlangBHD_cmmR
                Else
                    StmBhd_cmmR = oStm.BHD_cmmR
                End If
                ' Rounded to a whole number, half up for positive values. Example: 3.6 gives 4.1,
                ' and Int gives 4.
                StmMasseVerwertet_EfmoR = CSng(Int(oStm.VolumenVerwertet_EfmoR + 0.5))
            Catch ex As Exception
                ' The message names the method, the exception text, and the Teilarbeit ID and
                ' species, so an error can be traced to its entry.
                Dim strFehler As String = "Programmfehler clsZeit.AktuStueckvolumen: " & ex.Message & _
                  " (" & Teilarbeit.ID & ", " & Teilarbeit.BaumartID & ")"
                Teilarbeit.FehlerHinzufügen(strFehler)
            End Try
        End Sub
        ''' <summary>
        ''' Same diameter choice as AktuStueckvolumen, without catching exceptions: a Nothing oStm
        ''' raises here. If the condition is changed, it has to change in both places, or the two
        ''' give different diameters for the same settings.
        ''' </summary>
        Public Function GetStueckmasseBhd_cmmR(ByVal oStm As clsM6.clsStueckmasse) As Single

            ' V7.8.3: bei Code 6 INBW Berücksichtigung der Zweiten Sorte
            ' --> der langen Schichten

            GetStueckmasseBhd_cmmR = 0
            If (Teilarbeit.LohnformID = 1 And Me.EinheitID = 5) Or (Teilarbeit.LohnformID = 2 And Me.EinheitID = 6) Then
                GetStueckmasseBhd_cmmR = oStm.XlangBHD_cmmR
            Else
                GetStueckmasseBhd_cmmR = oStm.BHD_cmmR
            End If
        End Function


    End Class ' Public Class clsZeit
#End Region


#Region "Klasse clsStück"
    Public Class Stueck

        ''' <summary>
        ''' Set once by the constructor without a Nothing check; no member of Stueck reads it.
        ''' </summary>
        Public Teilarbeit As clsTeilarbeit

        Private shtTarifID As Short
        Private shtEinheitID As Short
        Private strMaschineName As String
        Private shtIdMaschine As Short
        Private shtBezugsEinheitID As Short
        Private sngBezugWert As Single
        Private sngZuschlag_pz As Single
        Private sngAnzahl As Single
        ''' <summary>
        ''' Cost, cost and duration results of this item, stored as given and not computed in this
        ''' class.
        ''' </summary>
        Private sngLohnKosten As Single
        Private sngSachKosten As Single
        Private sngDauer_h As Single

        Private shtGruppengroesse As Short

        Private sngLohnNebenKosten_pz As Single
        Private sngZuschlagUnternehmer_pz As Single
        ''' <summary>
        ''' Key under which EST.StücksatzHinzufügen files this item. Changing it after adding does
        ''' not re-key the entry.
        ''' </summary>
        Private shtKostenartID As Short
        Private sngMwSteuer_pz As Single
        Private blnMwStID As Boolean

        Public Sub New(ByVal oTeilarbeit As clsTeilarbeit)
            Teilarbeit = oTeilarbeit
        End Sub

        Public Property KostenartID() As Short
            Get
                Return shtKostenartID
            End Get
            Set(ByVal Value As Short)
                shtKostenartID = Value
            End Set
        End Property

        Public Property MwSteuer_pz() As Single
            Get
                Return sngMwSteuer_pz
            End Get
            Set(ByVal Value As Single)
                sngMwSteuer_pz = Value
            End Set
        End Property

        Public Property ZuschlagUnternehmer_pz() As Single
            Get
                Return sngZuschlagUnternehmer_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlagUnternehmer_pz = Value
            End Set
        End Property

        Public Property LohnNebenKosten_pz() As Single
            Get
                Return sngLohnNebenKosten_pz
            End Get
            Set(ByVal Value As Single)
                sngLohnNebenKosten_pz = Value
            End Set
        End Property

        Public Property Gruppengroesse() As Short
            Get
                Return shtGruppengroesse
            End Get
            Set(ByVal Value As Short)
                shtGruppengroesse = Value
            End Set
        End Property

        Public Property TarifID() As Short
            Get
                Return shtTarifID
            End Get
            Set(ByVal Value As Short)
                shtTarifID = Value
            End Set
        End Property

        Public Property EinheitID() As Short
            Get
                Return shtEinheitID
            End Get
            Set(ByVal Value As Short)
                shtEinheitID = Value
            End Set
        End Property

        Public Property MaschineName() As String
            Get
                Return strMaschineName
            End Get
            Set(ByVal Value As String)
                strMaschineName = Value
            End Set
        End Property

        Public Property IdMaschine() As Short
            Get
                Return shtIdMaschine
            End Get
            Set(ByVal Value As Short)
                shtIdMaschine = Value
            End Set
        End Property

        Public Property BezugsEinheitID() As Short
            Get
                Return shtBezugsEinheitID
            End Get
            Set(ByVal Value As Short)
                shtBezugsEinheitID = Value
            End Set
        End Property

        Public Property BezugWert() As Single
            Get
                Return sngBezugWert
            End Get
            Set(ByVal Value As Single)
                sngBezugWert = Value
            End Set
        End Property

        Public Property Zuschlag_pz() As Single
            Get
                Return sngZuschlag_pz
            End Get
            Set(ByVal Value As Single)
                sngZuschlag_pz = Value
            End Set
        End Property

        Public Property Anzahl() As Single
            Get
                Return sngAnzahl
            End Get
            Set(ByVal Value As Single)
                sngAnzahl = Value
            End Set
        End Property

        Public Property LohnKosten() As Single
            Get
                Return sngLohnKosten
            End Get
            Set(ByVal Value As Single)
                sngLohnKosten = Value
            End Set
        End Property

        Public Property SachKosten() As Single
            Get
                Return sngSachKosten
            End Get
            Set(ByVal Value As Single)
                sngSachKosten = Value
            End Set
        End Property

        Public Property MwSteuerID() As Boolean
            Get
                Return blnMwStID
            End Get
            Set(ByVal Value As Boolean)
                blnMwStID = Value
            End Set
        End Property

        Public Property Dauer_h() As Single
            Get
                Return sngDauer_h
            End Get
            Set(ByVal Value As Single)
                sngDauer_h = Value
            End Set
        End Property
    End Class ' Public Class Stueck
#End Region ' CLASS clsStück

#Region "Klasse clsResultatKostZeit"
    ''' <summary>
    ''' Flat result row for one computed entry: names, IDs, volumes, times, costs and earnings, with
    ''' no logic beyond the optional initialisation in the constructor.
    ''' </summary>
    Public Class clsResultatKostZeitDetail

        ''' <summary>
        ''' With MitInitialisierung = False every field keeps its .NET default: numbers are 0, flags
        ''' are False and strings are Nothing, not empty. With True most fields get the "not set"
        ''' markers below.
        ''' </summary>
        Public Sub New(ByVal MitInitialisierung As Boolean)

            If MitInitialisierung = True Then
                ' Numeric IDs and amounts start at -1, so a consumer can tell a value that was
                ' never set from a real 0.
                shtTeilarbeitID = -1
                strTeilarbeitName = String.Empty
                strTeilarbeitDefinition = String.Empty
                shtTarifHerkunftID = -1
                shtTarifID = -1
                strTarifName = String.Empty
                sngFlaeche_ha = -1
                shtLosID = -1
                shtBaumartID = -1
                strBaumartName = String.Empty
                shtHolzartNbLbID = -1
                sngTAVolumen_EfmoR = -1
                sngTAVolumen_EfmmR = -1
                sngTAVolumenEnergieholz_SrmmR = -1
                sngTADauer_h = -1
                blnSeilSorteKlasse = False
                shtHKSSorteID = -1
                strHKSSorteName = String.Empty
                strSortimentName = String.Empty
                shtHKSKlasseID = -1
                strHKSKlasseName = String.Empty
                sngAnzahl = -1
                strESTTabelle = String.Empty
                sngMittlMDu_cmoR = -1
                sngTabellenZeit_MinpFmRm = -1
                sngZuschlag = -1
                sngVorgabeZeit = -1
                sngKostenZeit_h = -1
                sngKostenOrLohn_EURph = -1
                sngLohnnebenkosten_pz = -1
                shtKostenartID = -1
                sngKosten_EUR = -1
                sngZeitgrad_pz = -1
                sngVerdienstzeit_h = -1
                sngVerdienst_EUR = -1
                sngRotte = -1
                ' Unlike the other fields, the reference defaults to unit 1 with the text
                ' "Stückvolumen" and the value 1, so an unset reference still reads as a valid
                ' reference of 1.
                shtBezugEinheitID = 1
                strBezugText = "Stückvolumen"
                sngBezugWert = 1
                blnFlagTaVolumen = False
                strBezeichnungHolzLang = String.Empty
                ' The total volume and the VAT rate start at 0, not at -1, so for these two fields
                ' an unset value cannot be told from a real 0.
                sngVolumenGesamt_EfmoR = 0
                shtEinsatzArtId = -1

                sngMwSteuer_pz = 0
            End If
        End Sub
        Private shtTeilarbeitID As Short
        ''' <summary>
        ''' TeilarbeitArtID, ZuschlagEinheit and MwStID are not set by the initialising constructor,
        ''' so they stay 0 or False in both modes.
        ''' </summary>
        Private shtTeilarbeitArtID As Short
        Private strTeilarbeitName As String
        Private strTeilarbeitDefinition As String
        Private shtTarifHerkunftID As Short

        Private shtTarifID As Short
        Private strTarifName As String
        Private sngFlaeche_ha As Single
        Private shtLosID As Short

        Private shtBaumartID As Short
        Private strBaumartName As String
        Private shtHolzartNbLbID As Short
        Private sngTAVolumen_EfmoR As Single
        Private sngTAVolumen_EfmmR As Single
        Private sngTAVolumenEnergieholz_SrmmR As Single
        Private sngTADauer_h As Single
        Private blnSeilSorteKlasse As Boolean

        Private shtHKSSorteID As Short
        Private strHKSSorteName As String
        Private strSortimentName As String
        Private shtHKSKlasseID As Short
        Private strHKSKlasseName As String
        Private sngAnzahl As Single

        Private strESTTabelle As String
        Private sngMittlMDu_cmoR As Single
        Private sngTabellenZeit_MinpFmRm As Single

        Private sngZuschlag As Single
        Private shtZuschlagEinheit As Short
        Private sngVorgabeZeit As Single

        Private sngKostenZeit_h As Single
        Private sngKostenOrLohn_EURph As Single
        Private sngLohnnebenkosten_pz As Single
        Private shtKostenartID As Short
        Private sngKosten_EUR As Single

        Private sngZeitgrad_pz As Single
        Private sngVerdienstzeit_h As Single
        Private sngVerdienst_EUR As Single
        Private sngRotte As Single
        Private shtBezugEinheitID As Short
        Private strBezugText As String
        Private sngBezugWert As Single
        ''' <summary>
        ''' Starts False in both constructor modes; nothing in this class sets it.
        ''' </summary>
        Private blnFlagTaVolumen As Boolean
        Private strBezeichnungHolzLang As String
        Private sngVolumenGesamt_EfmoR As Single
        Private shtEinsatzArtId As Short

        Private sngMwSteuer_pz As Single
        Private blnMwStID As Boolean
        Public Property MwSteuer_pz() As Single
            Get
                Return sngMwSteuer_pz
            End Get
            Set(ByVal Value As Single)
                sngMwSteuer_pz = Value
            End Set
        End Property
        Public Property MwSteuerID() As Boolean
            Get
                Return blnMwStID
            End Get
            Set(ByVal Value As Boolean)
                blnMwStID = Value
            End Set
        End Property

        Public Property SeilSorteKlasse() As Boolean
            Get
                Return blnSeilSorteKlasse
            End Get
            Set(ByVal Value As Boolean)
                blnSeilSorteKlasse = Value
            End Set
        End Property

        Public Property FlagTaVolumen() As Boolean
            Get
                Return blnFlagTaVolumen
            End Get
            Set(ByVal Value As Boolean)
                blnFlagTaVolumen = Value
            End Set
        End Property

        Public Property TeilarbeitID() As Short
            Get
                Return shtTeilarbeitID
            End Get
            Set(ByVal Value As Short)
                shtTeilarbeitID = Value
            End Set
        End Property

        Public Property TeilarbeitArtID() As Short
            Get
                Return shtTeilarbeitArtID
            End Get
            Set(ByVal Value As Short)
                shtTeilarbeitArtID = Value
            End Set
        End Property

        Public Property TeilarbeitName() As String
            Get
                Return strTeilarbeitName
            End Get
            Set(ByVal Value As String)
                strTeilarbeitName = Value
            End Set
        End Property
        Public Property TeilarbeitDefinition() As String
            Get
                Return strTeilarbeitDefinition
            End Get
            Set(ByVal Value As String)
                strTeilarbeitDefinition = Value
            End Set
        End Property
        Public Property TarifHerkunftID() As Short
            Get
                Return shtTarifHerkunftID
            End Get
            Set(ByVal Value As Short)
                shtTarifHerkunftID = Value
            End Set
        End Property

        Public Property TarifID() As Short
            Get
                Return shtTarifID
            End Get
            Set(ByVal Value As Short)
                shtTarifID = Value
            End Set
        End Property
        Public Property TarifName() As String
            Get
                Return strTarifName
            End Get
            Set(ByVal Value As String)
                strTarifName = Value
            End Set
        End Property
        Public Property Flaeche_ha() As Single
            Get
                Return sngFlaeche_ha
            End Get
            Set(ByVal Value As Single)
                sngFlaeche_ha = Value
            End Set
        End Property

        Public Property LosID() As Short
            Get
                Return shtLosID
            End Get
            Set(ByVal Value As Short)
                shtLosID = Value
            End Set
        End Property

        Public Property BaumartID() As Short
            Get
                Return shtBaumartID
            End Get
            Set(ByVal Value As Short)
                shtBaumartID = Value
            End Set
        End Property
        Public Property BaumartName() As String
            Get
                Return strBaumartName
            End Get
            Set(ByVal Value As String)
                strBaumartName = Value
            End Set
        End Property

        Public Property HolzartNbLbID() As Short
            Get
                Return shtHolzartNbLbID
            End Get
            Set(ByVal Value As Short)
                shtHolzartNbLbID = Value
            End Set
        End Property

        Public Property TAVolumen_EfmoR() As Single
            Get
                Return sngTAVolumen_EfmoR
            End Get
            Set(ByVal Value As Single)
                sngTAVolumen_EfmoR = Value
            End Set
        End Property
        Public Property TAVolumen_EfmmR() As Single
            Get
                Return sngTAVolumen_EfmmR
            End Get
            Set(ByVal Value As Single)
                sngTAVolumen_EfmmR = Value
            End Set
        End Property
        Public Property TAVolumenEnergieholz_SrmmR() As Single
            Get
                Return sngTAVolumenEnergieholz_SrmmR
            End Get
            Set(ByVal Value As Single)
                sngTAVolumenEnergieholz_SrmmR = Value
            End Set
        End Property

        Public Property TADauer_h() As Single
            Get
                Return sngTADauer_h
            End Get
            Set(ByVal Value As Single)
                sngTADauer_h = Value
            End Set
        End Property

        Public Property HKSSorteID() As Short
            Get
                Return shtHKSSorteID
            End Get
            Set(ByVal Value As Short)
                shtHKSSorteID = Value
            End Set
        End Property
        Public Property HKSSorteName() As String
            Get
                Return strHKSSorteName
            End Get
            Set(ByVal Value As String)
                strHKSSorteName = Value
            End Set
        End Property
        Public Property SortimentName() As String
            Get
                Return strSortimentName
            End Get
            Set(ByVal Value As String)
                strSortimentName = Value
            End Set
        End Property

        Public Property HKSKlasseID() As Short
            Get
                Return shtHKSKlasseID
            End Get
            Set(ByVal Value As Short)
                shtHKSKlasseID = Value
            End Set
        End Property
        Public Property HKSKlasseName() As String
            Get
                Return strHKSKlasseName
            End Get
            Set(ByVal Value As String)
                strHKSKlasseName = Value
            End Set
        End Property

        Public Property Anzahl() As Single
            Get
                Return sngAnzahl
            End Get
            Set(ByVal Value As Single)
                sngAnzahl = Value
            End Set
        End Property

        Public Property ESTTabelle() As String
            Get
                Return strESTTabelle
            End Get
            Set(ByVal Value As String)
                strESTTabelle = Value
            End Set
        End Property
        Public Property MittlMDu_cmoR() As Single
            Get
                Return sngMittlMDu_cmoR
            End Get
            Set(ByVal Value As Single)
                sngMittlMDu_cmoR = Value
            End Set
        End Property
        Public Property TabellenZeit_MinpFmRm() As Single
            Get
                Return sngTabellenZeit_MinpFmRm
            End Get
            Set(ByVal Value As Single)
                sngTabellenZeit_MinpFmRm = Value
            End Set
        End Property

        Public Property Zuschlag() As Single
            Get
                Return sngZuschlag
            End Get
            Set(ByVal Value As Single)
                sngZuschlag = Value
            End Set
        End Property
        Public Property ZuschlagEinheit() As Short
            Get
                Return shtZuschlagEinheit
            End Get
            Set(ByVal Value As Short)
                shtZuschlagEinheit = Value
            End Set
        End Property
        Public Property VorgabeZeit() As Single
            Get
                Return sngVorgabeZeit
            End Get
            Set(ByVal Value As Single)
                sngVorgabeZeit = Value
            End Set
        End Property

        Public Property KostenZeit_h() As Single
            Get
                Return sngKostenZeit_h
            End Get
            Set(ByVal Value As Single)
                sngKostenZeit_h = Value
            End Set
        End Property

        Public Property KostenOrLohn_EURph() As Single
            Get
                Return sngKostenOrLohn_EURph
            End Get
            Set(ByVal Value As Single)
                sngKostenOrLohn_EURph = Value
            End Set
        End Property
        Public Property Lohnnebenkosten_pz() As Single
            Get
                Return sngLohnnebenkosten_pz
            End Get
            Set(ByVal Value As Single)
                sngLohnnebenkosten_pz = Value
            End Set
        End Property
        Public Property KostenartID() As Short
            Get
                Return shtKostenartID
            End Get
            Set(ByVal Value As Short)
                shtKostenartID = Value
            End Set
        End Property
        Public Property Kosten_EUR() As Single
            Get
                Return sngKosten_EUR
            End Get
            Set(ByVal Value As Single)
                sngKosten_EUR = Value
            End Set
        End Property

        Public Property Zeitgrad_pz() As Single
            Get
                Return sngZeitgrad_pz
            End Get
            Set(ByVal Value As Single)
                sngZeitgrad_pz = Value
            End Set
        End Property
        Public Property Verdienstzeit_h() As Single
            Get
                Return sngVerdienstzeit_h
            End Get
            Set(ByVal Value As Single)
                sngVerdienstzeit_h = Value
            End Set
        End Property

        Public Property Verdienst_EUR() As Single
            Get
                Return sngVerdienst_EUR
            End Get
            Set(ByVal Value As Single)
                sngVerdienst_EUR = Value
            End Set
        End Property
        Public Property Rotte() As Single
            Get
                Return sngRotte
            End Get
            Set(ByVal Value As Single)
                sngRotte = Value
            End Set
        End Property
        Public Property BezugEinheitID() As Short
            Get
                Return shtBezugEinheitID
            End Get
            Set(ByVal Value As Short)
                shtBezugEinheitID = Value
            End Set
        End Property
        Public Property BezugText() As String
            Get
                Return strBezugText
            End Get
            Set(ByVal Value As String)
                strBezugText = Value
            End Set
        End Property
        Public Property BezugWert() As Single
            Get
                Return sngBezugWert
            End Get
            Set(ByVal Value As Single)
                sngBezugWert = Value
            End Set
        End Property
        Public Property BezeichnungHolzLang() As String
            Get
                Return strBezeichnungHolzLang
            End Get
            Set(ByVal Value As String)
                strBezeichnungHolzLang = Value
            End Set
        End Property
        Public Property VolumenGesamt_EfmoR() As Single
            Get
                Return sngVolumenGesamt_EfmoR
            End Get
            Set(ByVal Value As Single)
                sngVolumenGesamt_EfmoR = Value
            End Set
        End Property
        Public Property EinsatzArtId() As Short
            Get
                Return shtEinsatzArtId
            End Get
            Set(ByVal Value As Short)
                shtEinsatzArtId = Value
            End Set
        End Property
    End Class
#End Region ' CLASS clsResultatKostZeit

#End Region ' Alle Deklarationen


End Class
