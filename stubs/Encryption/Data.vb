' Stand-in for Encryption.Data as clsProductActivation uses it: bytes made from text (UTF-8) or
' from Base64, read back as text or as Base64.
Public Class Data
    Private mBytes As Byte() = New Byte() {}

    Public Sub New()
    End Sub

    Public Sub New(ByVal text As String)
        mBytes = System.Text.Encoding.UTF8.GetBytes(If(text, ""))
    End Sub

    Friend Sub New(ByVal bytes As Byte())
        mBytes = bytes
    End Sub

    Friend ReadOnly Property Bytes As Byte()
        Get
            Return mBytes
        End Get
    End Property

    Public Property Base64 As String
        Get
            Return Convert.ToBase64String(mBytes)
        End Get
        Set(ByVal value As String)
            mBytes = Convert.FromBase64String(value)
        End Set
    End Property

    Public Function ToBase64() As String
        Return Base64
    End Function

    Public Overrides Function ToString() As String
        Return System.Text.Encoding.UTF8.GetString(mBytes)
    End Function
End Class
