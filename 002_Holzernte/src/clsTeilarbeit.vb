' Holds the data of one Teilarbeit: its ID, the IDs of Einsatzart, Lohnform, Baumart, Kollektiv
' and the three tariffs, area share, Begrenzung settings, VAT rate and a change flag. It also owns
' a table of TeilarbeitLos objects keyed by lot number, plus two message lists for errors and
' notices. Some setters and CheckBegrenzungsartOk report problems by appending text to these lists
' rather than throwing, and the stored value is kept either way. Set TeilarbeitArtID before adding
' lots, because the add methods consult it, and set ID first so messages carry the right number.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Public Class clsTeilarbeit
    Private shtID As Short
    Private shtEinsatzartID As Short
    Private shtTeilarbeitArtID As Short
    Private shtLohnformID As Short
    Private blnSelbstwerberFlag As Boolean
    Private shtFlaechenanteil As Short
    ''' <summary>
    ''' Starts at -1 rather than 0, so an hectare share that was never assigned differs from an
    ''' explicit 0.
    ''' </summary>
    Private sngFlaechenAnteil_ha As Single = -1
    ''' <summary>
    ''' Protected, so derived classes can write these two fields directly without going through the
    ''' properties.
    ''' </summary>
    Protected shtBegrenzungArtID As Short
    Protected shtBegrenzungWert As Short
    Private shtBaumartID As Short
    Private shtKollektivID As Short
    Private shtSeilTarifID As Short
    Private shtZeitTarifID As Short
    Private shtStueckTarifID As Short
    Private blnDatenVeraendert As Boolean
    Private sngMwSt_pz As Single
    ''' <summary>
    ''' Keys are lot numbers (Short) and values are TeilarbeitLos objects, so each lot number
    ''' appears at most once.
    ''' </summary>
    Private htLosListe As New Hashtable
    ''' <summary>
    ''' Every entry in both lists starts with "TeilarbeitNr=" followed by the ID that was current
    ''' when the entry was added.
    ''' </summary>
    Private arlHinweisListe As New ArrayList
    Private arlFehlerListe As New ArrayList

    Public Property KollektivID() As Short

        Get
            KollektivID = shtKollektivID
        End Get
        Set(ByVal Value As Short)
            shtKollektivID = Value
        End Set

    End Property

    Public Property ID() As Short
        Get
            ID = shtID
        End Get
        Set(ByVal Value As Short)
            shtID = Value
        End Set
    End Property

    Public Property TeilarbeitArtID() As Short
        Get
            TeilarbeitArtID = shtTeilarbeitArtID
        End Get
        Set(ByVal Value As Short)
            shtTeilarbeitArtID = Value
        End Set
    End Property


    Public Property EinsatzartID() As Short
        Get
            EinsatzartID = shtEinsatzartID
        End Get
        Set(ByVal Value As Short)
            shtEinsatzartID = Value
            If EinsatzartID < 1 Or EinsatzartID > 2 Then
            End If
        End Set
    End Property


    Public Property LohnformID() As Short
        Get
            LohnformID = shtLohnformID
        End Get
        Set(ByVal Value As Short)
            ' The value is stored even when it is out of range, and each out-of-range assignment
            ' adds another entry, so setting 5 twice leaves two errors.
            shtLohnformID = Value
            If shtLohnformID < 1 Or shtLohnformID > 3 Then
                arlFehlerListe.Add("TeilarbeitNr=" & CStr(ID) & " Lohnform-Angabe außerhalb gültigem Bereich.")
            End If
        End Set
    End Property
    Public Property Selbstwerber() As Boolean
        Get
            Selbstwerber = blnSelbstwerberFlag
        End Get
        Set(ByVal Value As Boolean)
            blnSelbstwerberFlag = Value
        End Set
    End Property

    Public Property Flaechenanteil_pz() As Short
        Get
            Flaechenanteil_pz = shtFlaechenanteil
        End Get
        Set(ByVal Value As Short)

            ' 0 and 100 are both accepted, while -1 or 101 is stored and also recorded as an
            ' error.
            shtFlaechenanteil = Value
            If shtFlaechenanteil < 0 Or shtFlaechenanteil > 100 Then
                arlFehlerListe.Add("TeilarbeitNr=" & CStr(ID) & " Flächenanteil außerhalb gültigem Bereich (0 - 100 %).")
            End If
        End Set
    End Property

    Public Property Flaechenanteil_ha() As Single
        Get
            Flaechenanteil_ha = sngFlaechenAnteil_ha
        End Get
        Set(ByVal Value As Single)
            sngFlaechenAnteil_ha = Value
        End Set
    End Property

    Public Property BegrenzungArtID() As Short
        Get
            BegrenzungArtID = shtBegrenzungArtID
        End Get
        Set(ByVal Value As Short)
            shtBegrenzungArtID = Value
        End Set
    End Property

    Public Property BegrenzungWert() As Short
        Get
            BegrenzungWert = shtBegrenzungWert
        End Get
        Set(ByVal Value As Short)
            shtBegrenzungWert = Value
        End Set
    End Property

    Public Property BaumartID() As Short
        Get
            BaumartID = shtBaumartID
        End Get
        Set(ByVal Value As Short)
            shtBaumartID = Value
        End Set
    End Property

    Public Property TarifIDSeil() As Short
        Get
            TarifIDSeil = shtSeilTarifID
        End Get
        Set(ByVal Value As Short)
            shtSeilTarifID = Value
        End Set
    End Property

    Public Property TarifIDZeit() As Short
        Get
            TarifIDZeit = shtZeitTarifID
        End Get
        Set(ByVal Value As Short)
            shtZeitTarifID = Value
        End Set
    End Property


    Public Property TarifIDStueck() As Short
        Get
            TarifIDStueck = shtStueckTarifID
        End Get
        Set(ByVal Value As Short)
            shtStueckTarifID = Value
        End Set
    End Property


    Public Property MwSt_pz() As Single
        Get
            MwSt_pz = sngMwSt_pz
        End Get
        Set(ByVal Value As Single)
            sngMwSt_pz = Value
        End Set
    End Property

    Public Property DatenVeraendert() As Boolean
        Get
            DatenVeraendert = blnDatenVeraendert
        End Get
        Set(ByVal Value As Boolean)
            blnDatenVeraendert = Value
        End Set
    End Property
    Public Function GetLos(ByVal shtLosNr As Short) As TeilarbeitLos
        ' Hashtable returns Nothing for a lot number that is not present, so callers must check
        ' the result.
        GetLos = htLosListe.Item(shtLosNr)
    End Function

#Region "Loslist-Zugriff"
    ''' <summary>
    ''' Returns the live table rather than a copy, so callers that add to it directly bypass the
    ''' TeilarbeitArtID check in LosHinzufügen.
    ''' </summary>
    Public Function GetLosListe() As Hashtable
        GetLosListe = htLosListe

    End Function

    ''' <summary>
    ''' Scans every lot and counts those whose BaumartID matches; an empty table or no match gives
    ''' 0.
    ''' </summary>
    Public Function GetLosAnzahlproBaumart(ByVal shtBA As Short) As Short
        Dim shtAnz As Short
        If htLosListe.Count > 0 Then
            Dim e As IDictionaryEnumerator = htLosListe.GetEnumerator
            Dim at As DictionaryEntry
            Do While e.MoveNext
                at = e.Current
                If CType(at.Value, clsTeilarbeit.TeilarbeitLos).BaumartID = shtBA Then
                    shtAnz += 1
                End If
            Loop
        End If
        GetLosAnzahlproBaumart = shtAnz
    End Function

    Public Sub LosHinzufügen(ByVal shtBA As Short, ByVal shtKollektiv As Short, ByVal shtLosNr As Short)
        Dim oLosTeilarbeit As New TeilarbeitLos
        oLosTeilarbeit.BaumartID = shtBA
        oLosTeilarbeit.KollektivID = shtKollektiv
        oLosTeilarbeit.LosNrID = shtLosNr

        ' Lots are kept only for TeilarbeitArtID 10, 20 or 35 through 100 inclusive. For example,
        ' 50 is accepted, while 30 or 0 makes the call return silently without adding anything.
        Select Case TeilarbeitArtID
            Case 10, 20, 35 To 100
                ' A duplicate lot number leaves the existing entry unchanged, and the new object
                ' is discarded.
                If Not htLosListe.ContainsKey(shtLosNr) Then
                    htLosListe.Add(shtLosNr, oLosTeilarbeit)
                End If
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Stores the caller's object itself, so later changes to its fields show up in the table. The
    ''' key is read from LosNrID once at insertion, so changing LosNrID later does not re-key the
    ''' entry.
    ''' </summary>
    Public Sub LosHinzufügen(ByRef oLosTeilarbeit As TeilarbeitLos)
        Select Case TeilarbeitArtID
            Case 10, 20, 35 To 100
                If Not htLosListe.ContainsKey(oLosTeilarbeit.LosNrID) Then
                    htLosListe.Add(oLosTeilarbeit.LosNrID, oLosTeilarbeit)
                End If
            Case Else
                Exit Sub
        End Select
    End Sub


    Public Sub LosEntfernen(ByVal shtLosNr As Short)

        If htLosListe.Count > 0 Then
            ' An unknown lot number is ignored instead of raising an error.
            If htLosListe.ContainsKey(shtLosNr) Then
                htLosListe.Remove(shtLosNr)
            End If
        End If
    End Sub
    Public Sub AlleLoseEntfernen()
        htLosListe.Clear()

    End Sub
#End Region


    Public Function GetHinweisliste() As ArrayList
        GetHinweisliste = arlHinweisListe
    End Function
    Public Function GetFehlerliste() As ArrayList
        GetFehlerliste = arlFehlerListe
    End Function

    Public Sub FehlerHinzufügen(ByVal strFehlertext As String)

        ' Unlike the setter messages, this prefix ends with ": " before the text.
        Dim strTeilarbeit As String = "TeilarbeitNr=" & CStr(ID) & ": "
        arlFehlerListe.Add(strTeilarbeit & strFehlertext)
    End Sub
    Public Sub HinweisHinzufügen(ByVal strHinweistext As String)

        ' Hinweis zusammensetzen und in Liste einfügen
        Dim strTeilarbeit As String = "TeilarbeitNr=" & CStr(ID) & ": "
        arlHinweisListe.Add(strTeilarbeit & strHinweistext)
    End Sub

    ''' <summary>
    ''' No member of this class clears either list, so once an error is added this stays True unless
    ''' a caller empties the list returned by GetFehlerliste.
    ''' </summary>
    Public ReadOnly Property FehlerVorhanden() As Boolean
        Get
            FehlerVorhanden = arlFehlerListe.Count > 0
        End Get
    End Property

    Public ReadOnly Property HinweisVorhanden() As Boolean
        Get
            HinweisVorhanden = arlHinweisListe.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Returns True unless exactly one of art and wert is set. Both problem cases add a notice
    ''' through HinweisHinzufügen, never an error.
    ''' </summary>
    Function CheckBegrenzungsartOk() As Boolean
        ' Änderung am 26.11.02
        ' Enlsprechend Hintergrundinfos der Kundenbetreuung:
        ' Sind Bedingungen M6-2 u. 3 (Begrenzungswert, -art fehlt/ist = 0) oder dazu M39-2
        ' (Art vorhanden, Wert fehlt), so handelt es sich um Hinweise und nicht Fehler

        CheckBegrenzungsartOk = True

        Dim strBegrenzungKopf As String = "M6; TeilarbeitNr = " & CStr(Me.ID) & " "
        Dim strHinweisText As String

        ' An art of 0 or below with a positive wert adds a notice. For example, art 0 and wert 12
        ' adds "... vorhandenem Stärkegrenzenwert = 12" and returns False. If both are 0, the
        ' result is True with no message.
        If Not BegrenzungArtID > 0 Then
            ' Hinweis, daß Art fehlt
            If BegrenzungWert > 0 Then
                strHinweisText = "Art der Stärkegrenzenart fehlt bei vorhandenem Stärkegrenzenwert = " & BegrenzungWert.ToString
                HinweisHinzufügen(strHinweisText)
                CheckBegrenzungsartOk = False
            End If
        Else
            ' Only an exact 0 is flagged here. A negative wert with a positive art passes and
            ' returns True.
            If BegrenzungWert = 0 Then
                strHinweisText = "Stärkegrenzenwert = 0"
                HinweisHinzufügen(strHinweisText)
                CheckBegrenzungsartOk = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Plain data for one lot: its Baumart, Kollektiv and lot number. The lot number also serves as
    ''' the key in the outer class's table.
    ''' </summary>
    Public Class TeilarbeitLos

        Private shtBaumartID As Short
        Private shtKollektivID As Short
        Private shtLosNrID As Short

        Public Property BaumartID() As Short
            Get
                BaumartID = shtBaumartID
            End Get
            Set(ByVal Value As Short)
                shtBaumartID = Value
            End Set
        End Property

        Public Property KollektivID() As Short
            Get
                KollektivID = shtKollektivID
            End Get
            Set(ByVal Value As Short)
                shtKollektivID = Value
            End Set
        End Property

        Public Property LosNrID() As Short
            Get
                LosNrID = shtLosNrID
            End Get
            Set(ByVal Value As Short)
                shtLosNrID = Value
            End Set
        End Property
    End Class

End Class
