' Supplies a certificate policy that accepts a server certificate only when the reported problem
' code is zero.
Imports System.Net, System.Security.Cryptography.X509Certificates
Public Class TrustAllCertificatePolicy
    Implements System.Net.ICertificatePolicy
    Public Shared DefaultValidate As Boolean = False
    Public Function CheckValidationResult(srvPoint As ServicePoint, cert As X509Certificate, request As WebRequest, problem As Integer) As Boolean _
     Implements ICertificatePolicy.CheckValidationResult
        Try
            ' Any nonzero problem code rejects the certificate.
            Return problem = 0
        Catch ex As Exception
        End Try
        Return False
    End Function
End Class
