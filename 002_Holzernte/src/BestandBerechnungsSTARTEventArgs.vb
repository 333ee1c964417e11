' Event arguments holding only a string identifier, set by the constructor through the property
' setter and changeable later; unlike BestandBerechnetEventArgs it carries no count.
Imports System
Public Class BestandBerechnungsSTARTEventArgs
    Inherits System.EventArgs

    Private strKennungAktuellerBestand As String

    Public Sub New(ByVal AktuellerBestandKennung As String)
        KennungAktuellerBestand = AktuellerBestandKennung
    End Sub
    Public Property KennungAktuellerBestand() As String
        Get
            Return strKennungAktuellerBestand
        End Get
        Set(Wert As String)
            strKennungAktuellerBestand = Wert
        End Set
    End Property

End Class
