''' <summary>
''' Exceptions with fixed texts: ToString returns a constant message naming a missing component, and
''' Message returns that same text. Only a parameterless constructor exists, so no caller-supplied
''' message or inner exception is carried.
''' </summary>
Public Class myExceptionKomponenteBHDVerteilung
    Inherits System.ApplicationException

    Public Overrides Function ToString() As String
        Return "FEHLER : Berechnung abgebrochen. Komponente libHEVerteilBHD.BHDVerteilung konnte nicht gefunden werden"

    End Function

    ''' <summary>
    ''' Overriding Message as well as ToString means handlers that read either one show the same
    ''' text.
    ''' </summary>
    Public Overrides ReadOnly Property Message() As String
        Get
            Return ToString()
        End Get
    End Property


    Public Sub New()

        MyBase.new()

    End Sub


End Class

Public Class myExceptionKomponenteSchaft
    Inherits System.ApplicationException

    Public Overrides Function ToString() As String
        Return "FEHLER : Berechnung abgebrochen. Komponente libHESchaft konnte nicht gefunden werden"

    End Function

    Public Overrides ReadOnly Property Message() As String
        Get
            Return ToString()
        End Get
    End Property

    Public Sub New()

        MyBase.new()

    End Sub


End Class
