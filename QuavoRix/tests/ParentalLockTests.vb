' Tests of the parental lock, service mode and the helpers they rest on, against the webcast stand-in.
' Steps that need a tuned channel go behind the licence check the way the tests may: the test itself
' sets DeviceOk (the stand-in never authorizes).
Public Class ParentalLockTests
    Implements IClassFixture(Of WebcastFixture), IDisposable

    Private ReadOnly _webcast As WebcastFixture

    Public Sub New(ByVal webcast As WebcastFixture)
        _webcast = webcast
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebcastFixture.Settings()("ParentalLockCode") = ""
        CloseAll()
    End Sub

    ' Keys pressed on a form (its own KeyDown / KeyUp handler).
    Private Shared Sub Keyed(ByVal form As Form, ByVal handler As String, ParamArray keys() As Keys)
        For Each k As Keys In keys
            Press(form, handler, form, New KeyEventArgs(k))
        Next
    End Sub

    ' Yes on the lock screen the remote's Lock opens locks the tuned channel; tuning it again
    ' asks for the code and keeps it silent: a wrong code shows the invalid-code message (its timer
    ' running), the right one entered on the remote removes the lock and plays the channel.
    <Fact>
    Public Sub LockChannel_TuningAsksCode_WrongThenRightCode()
        Dim service As New QuavoRix.ParentalLockService
        WebcastFixture.Settings()("ParentalLockCode") = "4321"
        Dim screen = TunedScreen(2)
        Dim remote = DefaultForm(Of QuavoRix.RemoteControl)()
        Try
            Press(remote, "LockButton_Click")
            Dim lock = DefaultForm(Of QuavoRix.ParentalChannelLock)()
            Keyed(lock, "ParentalChannelLock_KeyDown", Keys.Right, Keys.Left, Keys.Enter)
            Assert.True(lock.IsDisposed)
            Assert.Equal("True", service.IsLocked(2))

            screen.Tune(4)
            screen.Tune(2)
            Dim off = DefaultForm(Of QuavoRix.ParentalChannelLockOff)()
            Assert.True(off.Visible)
            Assert.EndsWith("/4.ts", Player(screen).URL)
            Keyed(off, "ParentalChannelLockOff_KeyDown", Keys.D1, Keys.D2, Keys.Enter)
            Assert.True(Find(off, "InvalidCode").Visible)
            Assert.True(CType(off.GetType().GetProperty("InvalidTimer", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(off), Timer).Enabled)

            For Each digit As Integer In {4, 3, 2}
                remote.EnterDigit(digit)
            Next
            Assert.Equal("***", Find(off, "LockCode").Text)
            remote.EnterDigit(1)
            Assert.False(off.Visible)
            Assert.EndsWith("/2.ts", Player(screen).URL)
            Assert.Equal("False", service.IsLocked(2))
        Finally
            If service.PLockID(2) <> 0 Then service.Unlock(service.PLockID(2))
        End Try
    End Sub

    ' In service mode (F12 on the main screen) the service code unlocks local channels, so
    ' channel up/down pass every local channel; any other code locks them, and up/down pass over
    ' the locals not of MyState (CA: 5, 7 for TX).
    <Fact>
    Public Sub ServiceMode_LocksAndUnlocksLocals_ChannelUpDownObey()
        Dim settings = WebcastFixture.Settings()
        settings("MyState") = "TX"
        Dim screen = TunedScreen(4)
        ' Up from channel 4, down from channel 100.
        Dim upDown = Function()
                         screen.Tune(4)
                         Keyed(screen, "HDTV_Screen_KeyDown", Keys.Up)
                         Dim up As Integer = settings("LastChannel")
                         screen.Tune(100)
                         Keyed(screen, "HDTV_Screen_KeyDown", Keys.Down)
                         Return {up, CInt(settings("LastChannel"))}
                     End Function
        Dim serviceMode = Function(code As String)
                              Keyed(screen, "HDTV_Screen_KeyDown", Keys.F12)
                              Dim form = DefaultForm(Of QuavoRix.EnterServiceMode)()
                              Assert.True(form.Visible)
                              Find(form, "AccessCode").Text = code
                              Return Dialogs.Answering(DialogResult.OK, Sub() Keyed(form, "AccessCode_KeyUp", Keys.Enter))
                          End Function
        Try
            Assert.Contains(serviceMode("<service-code>"), Function(s) s.Contains("Settings Unlocked"))
            Assert.False(settings("LockLocals"))
            Assert.Equal({5, 7}, upDown())

            Assert.Contains(serviceMode("1234"), Function(s) s.Contains("Settings Locked"))
            Assert.True(settings("LockLocals"))
            Assert.Equal({100, 4}, upDown())
        Finally
            ' Service mode saves the settings; Mono saves the ones not yet read as empty (in the file and
            ' in memory), so all go back to their defaults for the tests after this one.
            settings.Reset()
            settings("ServiceHost") = _webcast.Host
            settings("WebcastIP") = _webcast.Host
        End Try
    End Sub

    ' The lock interface's answers: SetLock and Unlock give their success values, the lock is listed
    ' with its id; with no service host answering they give the error, the channel counts as locked
    ' and no lock id is found.
    <Fact>
    Public Sub ParentalLockService_AnswersAndServiceHostDown()
        Dim service As New QuavoRix.ParentalLockService
        Assert.Equal(QuavoRix.ParentalLockService.LOCKED, service.SetLock(7))
        Dim id As Integer = service.PLockID(7)
        Assert.NotEqual(0, id)
        Assert.Equal(1, service.GetLockedChannels().Tables(0).Select("channelid = 7").Length)
        Assert.Equal(QuavoRix.ParentalLockService.UNLOCKED, service.Unlock(id))
        Assert.Equal("False", service.IsLocked(7))
        Assert.Equal(0, service.PLockID(7))

        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        WebcastFixture.Settings()("ServiceHost") = "127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Try
            Assert.NotEqual(QuavoRix.ParentalLockService.LOCKED, service.SetLock(7))
            Assert.Null(service.GetLockedChannels())
            Assert.Equal("True", service.IsLocked(7))
            Assert.Equal(0, service.PLockID(7))
        Finally
            WebcastFixture.Settings()("ServiceHost") = _webcast.Host
        End Try
    End Sub

    ' The lineup's lock column decodes with sDecrKey (channel 103 locked; an unknown channel gives
    ' "0"); a channel locked there asks for the code, the right code plays it until another channel
    ' is tuned. SetLock's text decodes back only when both keys match.
    <Fact>
    Public Sub ChannelLock_LineupLockAsksCodeOnEachTune_WMCLockServiceKeys()
        WebcastFixture.Settings()("ParentalLockCode") = "77"
        Dim screen = TunedScreen(101)
        Assert.Equal({"1", "0", "0"}, {screen.Lineup.ChannelLock(103), screen.Lineup.ChannelLock(101), screen.Lineup.ChannelLock(999)})
        Dim off = DefaultForm(Of QuavoRix.ParentalChannelLockOff)()
        screen.Tune(103)
        Assert.True(off.Visible)
        Keyed(off, "ParentalChannelLockOff_KeyDown", Keys.D7, Keys.D7)
        Assert.EndsWith("/103.ts", Player(screen).URL)
        screen.Tune(101)
        screen.Tune(103)
        Assert.True(off.Visible)
        Assert.EndsWith("/101.ts", Player(screen).URL)

        Dim settings = WebcastFixture.Settings()
        Dim wmc As New QuavoRix.WMCLockService
        Dim sealed As String = wmc.SetLock("1")
        Assert.NotEqual("1", wmc.DecodeLock(sealed))
        settings("sDecrKey") = settings("strEncrKey")
        Try
            Assert.Equal("1", wmc.DecodeLock(sealed))
        Finally
            settings("sDecrKey") = "YOUR_DECRYPTION_KEY"
        End Try
    End Sub

    ' hh:mm:ss, and the spelled-out text: hours, minutes (one minute singular, none left out) and
    ' seconds.
    <Fact>
    Public Sub TimeString_TStr_PlainAndVerbose()
        Dim t As New QuavoRix.TimeString("3725")
        Assert.Equal("01:02:05", t.Time)
        Assert.Equal("100:00:00", t.TStr(360000))
        Assert.Equal("1 hr, 2 minutes and 05 seconds in total", t.TStr(3725, True))
        Assert.Equal("1 minute, 05 seconds in total", t.TStr(65, True))
        Assert.Equal("2 hrs, 05 seconds in total", t.TStr(7205, True))
    End Sub

End Class
