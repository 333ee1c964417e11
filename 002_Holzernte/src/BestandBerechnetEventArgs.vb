' Event arguments that carry a string identifier and an integer count from whoever raises the
' event to its handlers; the constructor fills both, and both properties stay writable afterwards.
Imports System
Public Class BestandBerechnetEventArgs
    Inherits System.EventArgs

    Private strKennungAktuellerBestand As String
    Private intFehleranzahl As Integer

    Public Sub New(ByVal AktuellerBestandKennung As String, ByVal Fehleranzahl As Integer)
        ' The identifier goes through the property setter while the count writes its field
        ' directly; both setters only assign, so the result is the same.
        KennungAktuellerBestand = AktuellerBestandKennung
        intFehleranzahl = Fehleranzahl
    End Sub
    Public Property KennungAktuellerBestand() As String
        Get
            Return strKennungAktuellerBestand
        End Get
        Set(Wert As String)
            strKennungAktuellerBestand = Wert
        End Set
    End Property
    Public Property Fehleranzahl() As Integer
        Get
            Return intFehleranzahl
        End Get
        Set(Wert As Integer)
            intFehleranzahl = Wert
        End Set
    End Property

End Class
