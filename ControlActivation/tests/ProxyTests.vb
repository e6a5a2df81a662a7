' Tests of the proxy settings: ProxySettings.txt beside the program, its credentials
' encrypted, read when the dialog loads and set on the licence service client.
Public Class ProxyTests

    Private ReadOnly activation As ControlActivation.clsProductActivation = ControlActivation.modVar.oProductActivation
    Private ReadOnly settingsFile As String = Path.Combine(ControlActivation.modVar.mApplicationPath, "ProxySettings.txt")

    ' Saved settings are read at Load and the service client goes through that proxy with
    ' those credentials; deleting the file removes them.
    <Fact>
    Public Sub SavedProxy_IsReadAtLoad_AndSetOnTheServiceClient()
        Try
            Assert.True(activation.SaveProxyFile("proxy.example", 3128, "ann", "pa:ss"))
            Assert.DoesNotContain("ann", File.ReadAllText(settingsFile))
            Using form As New ControlActivation.ProductActivation
                form.Show()
                Dim proxy = Assert.IsType(Of Net.WebProxy)(ControlActivation.modVar.oCA.Proxy)
                Assert.Equal(New Uri("http://proxy.example:3128/"), proxy.Address)
                Dim credential = CType(proxy.Credentials, Net.NetworkCredential)
                Assert.Equal("ann", credential.UserName)
                Assert.Equal("pa:ss", credential.Password)
            End Using
            Assert.True(activation.DeleteProxyFile())
            Assert.False(File.Exists(settingsFile))
        Finally
            Reset()
        End Try
    End Sub

    ' ReadProxyFile rules: "port-server" split at the first dash; without the credentials line the
    ' server and port are read; a first line without a dash reads nothing; with no file the system
    ' proxy is asked (none here: nothing changes, True).
    <Fact>
    Public Sub ProxyFile_LinesAreReadByTheirRules()
        Dim server As String = "", port As Integer = 0, user As String = "", password As String = ""
        Try
            File.WriteAllLines(settingsFile, {"8080-my-proxy"})
            Assert.True(activation.ReadProxyFile(server, port, user, password))
            Assert.Equal({"my-proxy", "8080", ""}, {server, port.ToString, user})

            File.WriteAllLines(settingsFile, {"proxy:3128"})
            server = "" : port = 0
            Assert.False(activation.ReadProxyFile(server, port, user, password))
            Assert.Equal({"", "0"}, {server, port.ToString})

            activation.DeleteProxyFile()
            Assert.True(activation.ReadProxyFile(server, port, user, password))
            Assert.Equal({"", "0"}, {server, port.ToString})
        Finally
            Reset()
        End Try
    End Sub

    Private Sub Reset()
        activation.DeleteProxyFile()
        activation.ProxyPort = ""
        activation.PortNumber = 0
        activation.ProxyUsername = ""
        activation.ProxyPassword = ""
        ControlActivation.modVar.SetupWebProxy(ControlActivation.modVar.oCA)
    End Sub

End Class
