''' <summary>
''' Holds three strings, a location, a description and a type, which the constructor assigns through
''' the public properties rather than the backing fields, so any logic later added to the setters
''' also runs at construction. Reference returns the instance itself typed as Object, giving callers
''' a late-bound handle to the same object.
''' </summary>
Public Class DynamicClass
    Private msLocation As String
    Private msType As String
    Private msDescription As String
    Sub New(ByVal sLocation As String, ByVal sDescription As String, ByVal sType As String)
        Me.Location = sLocation
        Me.Description = sDescription
        Me.Type = sType
    End Sub
    Public Property Location() As String
        Get
            Return Me.msLocation
        End Get
        Set(ByVal Value As String)
            Me.msLocation = Value
        End Set
    End Property
    Public Property Type() As String
        Get
            Return Me.msType
        End Get
        Set(ByVal Value As String)
            Me.msType = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return Me.msDescription
        End Get
        Set(ByVal Value As String)
            Me.msDescription = Value
        End Set
    End Property
    Public ReadOnly Property Reference() As Object
        Get
            Return Me
        End Get
    End Property

End Class
