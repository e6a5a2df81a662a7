''' <summary>
''' Holds a response and a reason string in protected fields behind plain read-write properties. The
''' class performs no check itself.
''' </summary>
Public Class CheckLicense

    Protected _response As String
    Protected _reason As String


    Public Property Response() As String
        Get
            Return _response
        End Get
        Set(ByVal value As String)
            _response = value
        End Set
    End Property

    Public Property Reason() As String
        Get
            Return _reason
        End Get
        Set(ByVal value As String)
            _reason = value
        End Set
    End Property

End Class
