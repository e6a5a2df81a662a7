' Handles the application's startup and shutdown events, setting a process-wide certificate policy
' at startup.
Imports System.Windows.Forms

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' ServicePointManager settings are shared across the process, so later web requests
            ' use this policy.
            System.Net.ServicePointManager.CertificatePolicy = New TrustAllCertificatePolicy

        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
        End Sub

    End Class

End Namespace
