''' <summary>
''' Holds one message entry made of an integer code, a module string and a description. The
''' constructor takes only the code and the description and always sets the module to the fixed
''' value "M6", so a different module can only be given afterwards through the Modul property
''' setter.
''' </summary>
Public Class clsMeldungsEintrag

    Private intCode As Integer
    Private strModul As String
    Private strBeschreibung As String

    Public Sub New(ByVal CodeNr As Integer, ByVal Beschreibung As String)
        intCode = CodeNr
        strModul = "M6"
        strBeschreibung = Beschreibung
    End Sub
    Public Property CodeNr() As Integer
        Get
            Return intCode
        End Get
        Set(Wert As Integer)
            intCode = Wert
        End Set
    End Property
    Public Property Modul() As String
        Get
            Return strModul
        End Get
        Set(Wert As String)
            strModul = Wert
        End Set
    End Property
    Public Property Beschreibung() As String
        Get
            Return strBeschreibung
        End Get
        Set(Wert As String)
            strBeschreibung = Wert
        End Set
    End Property

End Class
