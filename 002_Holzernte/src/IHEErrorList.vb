''' <summary>
''' Contract for keeping two separate message lists, hints and errors, each with adding, clearing, a
''' presence check and access to the text most recently added.
''' </summary>
Public Interface IHEErrorList
    Function GetHinweisliste() As ArrayList
    Function GetFehlerliste() As ArrayList
    Sub HinweisHinzufügen(ByVal strHinweistext As String)
    Sub FehlerHinzufügen(ByVal strFehlertext As String)
    Sub LoescheFehlerliste()
    Sub LoescheHinweisliste()
    ReadOnly Property FehlerVorhanden() As Boolean
    ReadOnly Property HinweisVorhanden() As Boolean
    ReadOnly Property GetTextLetzterHinweis() As String
    ReadOnly Property GetTextLetzterFehler() As String
End Interface
