' Tests of QuavoRix's start as My.MyApplication runs it: the licence check on the splash, the location
' lookup and tuning on the main screen, against the webcast stand-in (started here on free ports on
' 127.0.0.1, with its web proxy for the location service), which refuses every device.
Public Class WebcastFixture
    Public ReadOnly Host As String
    Public Shared Proxy As String
    ' One stand-in serves every test class: a third HttpListener in the same Mono process makes an
    ' accept fail with an unhandled ArgumentNullException that ends the run.
    Private Shared _started As String

    Public Sub New()
        If _started IsNot Nothing Then
            Host = _started
            Settings("ServiceHost") = Host
            Settings("WebcastIP") = Host
            Return
        End If
        Dim probes() As Net.Sockets.TcpListener = {New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0), New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)}
        Array.ForEach(probes, Sub(p) p.Start())
        Dim port As Integer = CType(probes(0).LocalEndpoint, Net.IPEndPoint).Port
        Dim proxyPort As Integer = CType(probes(1).LocalEndpoint, Net.IPEndPoint).Port
        Array.ForEach(probes, Sub(p) p.Stop())
        Dim server As New Threading.Thread(Sub() Webcast.Program.Main({port.ToString(), "--proxy", proxyPort.ToString()}))
        server.IsBackground = True
        server.Start()
        Host = "127.0.0.1:" & port
        Proxy = "http://127.0.0.1:" & proxyPort
        _started = Host
        For i As Integer = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        ' The program's user settings name a fixed service host; they point at the stand-in here.
        Settings("ServiceHost") = Host
        Settings("WebcastIP") = Host
    End Sub

    Public Shared Function Settings() As Configuration.ApplicationSettingsBase
        Return GetType(QuavoRix.HDTV_Screen).Assembly.GetType("QuavoRix.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function
End Class

Public Class StartTests
    Implements IClassFixture(Of WebcastFixture)

    Private ReadOnly _webcast As WebcastFixture

    Public Sub New(ByVal webcast As WebcastFixture)
        _webcast = webcast
    End Sub

    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub CloseRefusalScreens()
        OpenForm(Of QuavoRix.DeviceNotAuthorized)()?.Close()
        OpenForm(Of QuavoRix.HowToRegisterDevice)()?.Close()
    End Sub

    ' The stand-in refuses the device, so the check leaves DeviceOk False and shows the
    ' not-authorized screen with the server's reason, and the registration help.
    <Fact>
    Public Sub CheckMyLicense_Refused_ShowsNotAuthorizedScreens()
        Using splash As New QuavoRix.WMCTVHD_Splash
            splash.CheckMyLicense()

            Assert.Equal("NotAuthorized", splash._checker.Response)
            Assert.False(splash.Initialized)
            Assert.False(WebcastFixture.Settings()("DeviceOk"))
            Assert.Equal(splash._checker.Reason, Find(OpenForm(Of QuavoRix.DeviceNotAuthorized)(), "UNAX").Text)
            Assert.True(OpenForm(Of QuavoRix.HowToRegisterDevice)().Visible)
        End Using
        CloseRefusalScreens()
    End Sub

    ' The splash's sponsor line comes from the first row of the service host's SplashAd list.
    <Fact>
    Public Sub GetSponsor_ShowsFirstSponsorFromSplashAd()
        Using splash As New QuavoRix.WMCTVHD_Splash
            splash.GetSponsor()

            Assert.True(splash.GotSponsor)
            Assert.Equal("Brought to you by Lone Star Hardware", Find(splash, "lbl_sponsor").Text)
        End Using
    End Sub

    ' The start-up location lookup asks its fixed outside host through the web proxy (here the
    ' stand-in's) for the address in IPAddress; state names give the abbreviations the lineup's codes use.
    <Fact>
    Public Sub UsrGeoLocation_AsksLocationServiceThroughProxy()
        Dim before As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(WebcastFixture.Proxy)
        WebcastFixture.Settings()("IPAddress") = "192.0.2.7"
        Try
            Dim geo As New QuavoRix.UsrGeoLocation
            Assert.Equal({"California", "CA", "CA", "Los Angeles", "United States", "34.0522", "-118.2437"},
                         {geo.State, geo.StateAbbrev, geo.StateCode, geo.City, geo.Country, geo.Latitude, geo.Longitude})
            Assert.Equal("NY", geo.GetStateAbbr("new york"))
            Assert.Null(geo.GetStateAbbr("Ontario"))
        Finally
            Net.WebRequest.DefaultWebProxy = before
            WebcastFixture.Settings()("IPAddress") = ""
        End Try
    End Sub

    ' A save (service mode's, or at exit) keeps a setting not read or assigned before it, which
    ' Mono's save alone would empty.
    <Fact>
    Public Sub SettingsSave_KeepsSettingNotReadBefore()
        WebcastFixture.Settings().Save()
        Assert.Equal("Silver", WebcastFixture.Settings()("PlayerSkin"))
    End Sub

    ' With no service host answering, the check still refuses: DeviceOk stays False and the
    ' not-authorized screen shows the error.
    <Fact>
    Public Sub CheckMyLicense_NoServiceHost_Refuses()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim closed As String = "127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        WebcastFixture.Settings()("ServiceHost") = closed
        Try
            Using splash As New QuavoRix.WMCTVHD_Splash
                splash.CheckMyLicense()

                Assert.Null(splash._checker.Response)
                Assert.False(WebcastFixture.Settings()("DeviceOk"))
                Assert.Equal(splash._checker.Reason, Find(OpenForm(Of QuavoRix.DeviceNotAuthorized)(), "UNAX").Text)
            End Using
        Finally
            WebcastFixture.Settings()("ServiceHost") = _webcast.Host
            CloseRefusalScreens()
        End Try
    End Sub

    ' Behind the refused check nothing is tuned; once the test itself marks the device
    ' authorized, the main screen plays the channel's tuneString from the served lineup, keeps it as
    ' LastChannel, and the Up key tunes the next channel.
    <Fact>
    Public Sub Tune_FromServedLineup_PlaysChannelAndKeepsLastChannel()
        Using splash As New QuavoRix.WMCTVHD_Splash
            splash.CheckMyLicense()
        End Using
        CloseRefusalScreens()
        Using screen As New QuavoRix.HDTV_Screen
            Dim tv As AxWMPLib.AxWindowsMediaPlayer = Find(screen, "TV")
            Assert.True(screen.LoadLineup())
            Assert.False(screen.Tune(101))
            Assert.Equal("", tv.URL)

            WebcastFixture.Settings()("DeviceOk") = True
            Assert.True(screen.Tune(101))

            Assert.Equal("http://" & _webcast.Host & "/media/live/101.ts", tv.URL)
            Assert.Equal(101, WebcastFixture.Settings()("LastChannel"))
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, tv.playState)

            tv.Focus()
            Dim keyDown = GetType(QuavoRix.HDTV_Screen).GetMethod("HDTV_Screen_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            keyDown.Invoke(screen, {screen, New KeyEventArgs(Keys.Up)})
            Assert.Equal(102, WebcastFixture.Settings()("LastChannel"))
        End Using
        WebcastFixture.Settings()("DeviceOk") = False
    End Sub

End Class
