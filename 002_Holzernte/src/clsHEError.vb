''' <summary>
''' Collects hint texts and error texts in two ArrayLists and remembers the last text added to each.
''' HinweisHinzufügen and FehlerHinzufügen append to a list and update its last text together. The
''' Loesche methods clear a list and reset its last text to empty. The presence properties only
''' count list entries.
''' </summary>
Public Class clsHEError
    Implements IHEErrorList

    Private arlHinweisListe As New ArrayList()
    Private arlFehlerListe As New ArrayList()
    Private strLetzterHinweis As String
    Private strLetzterFehler As String


    ''' <summary>
    ''' Returns the live internal list, so entries added through it count for HinweisVorhanden but
    ''' leave GetTextLetzterHinweis unchanged.
    ''' </summary>
    Public Function GetHinweisliste() As System.Collections.ArrayList Implements IHEErrorList.GetHinweisliste
        Return arlHinweisListe
    End Function

    Public Function GetFehlerliste() As System.Collections.ArrayList Implements IHEErrorList.GetFehlerliste
        Return arlFehlerListe
    End Function

    Public Sub FehlerHinzufügen(ByVal strFehlertext As String) Implements IHEErrorList.FehlerHinzufügen
        arlFehlerListe.Add(strFehlertext)
        ' Duplicate texts are stored again; the last text is simply overwritten.
        strLetzterFehler = strFehlertext
    End Sub

    Public Sub HinweisHinzufügen(ByVal strHinweistext As String) Implements IHEErrorList.HinweisHinzufügen
        arlHinweisListe.Add(strHinweistext)
        strLetzterHinweis = strHinweistext
    End Sub

    Public Sub LoescheFehlerliste() Implements IHEErrorList.LoescheFehlerliste
        arlFehlerListe.Clear()
        ' After clearing, GetTextLetzterFehler returns an empty string; before the first
        ' FehlerHinzufügen it returns Nothing.
        strLetzterFehler = String.Empty
    End Sub

    Public Sub LoescheHinweisliste() Implements IHEErrorList.LoescheHinweisliste
        arlHinweisListe.Clear()
        strLetzterHinweis = String.Empty
    End Sub

    Public ReadOnly Property FehlerVorhanden() As Boolean Implements IHEErrorList.FehlerVorhanden
        Get
            Return arlFehlerListe.Count > 0
        End Get
    End Property

    Public ReadOnly Property HinweisVorhanden() As Boolean Implements IHEErrorList.HinweisVorhanden
        Get
            Return arlHinweisListe.Count > 0
        End Get
    End Property

    Public ReadOnly Property GetTextLetzterHinweis() As String Implements IHEErrorList.GetTextLetzterHinweis
        Get
            Return strLetzterHinweis
        End Get
    End Property

    Public ReadOnly Property GetTextLetzterFehler() As String Implements IHEErrorList.GetTextLetzterFehler
        Get
            Return strLetzterFehler
        End Get
    End Property


End Class
