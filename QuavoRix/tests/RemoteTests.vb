' Tests of the remote control (RemoteControl) as the program opens it (My.Forms), driving the main
' screen's player behind the licence check: the test itself sets DeviceOk (the stand-in never
' authorizes).
Public Module OnScreen
    ' The form the program opens by its class name (My.Forms), e.g. HDTV_Screen, the main form.
    Public Function DefaultForm(Of T As Form)() As T
        Dim project As Type = GetType(QuavoRix.HDTV_Screen).Assembly.GetType("QuavoRix.My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)
        Return forms.GetType().GetProperty(GetType(T).Name).GetValue(forms)
    End Function

    ' Runs one of a form's handlers, as its button, timer or key would: (sender, EventArgs) unless
    ' other arguments are given.
    Public Sub Press(ByVal form As Form, ByVal handler As String, ParamArray args() As Object)
        Dim m = form.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        m.Invoke(form, If(m.GetParameters().Length = 0, Nothing, If(args.Length = 0, {form, EventArgs.Empty}, args)))
    End Sub

    ' The main screen with the served lineup, behind the check, tuned to a channel.
    Public Function TunedScreen(ByVal channel As Integer) As QuavoRix.HDTV_Screen
        WebcastFixture.Settings()("DeviceOk") = True
        Dim screen As QuavoRix.HDTV_Screen = DefaultForm(Of QuavoRix.HDTV_Screen)()
        Assert.True(screen.LoadLineup())
        Assert.True(screen.Tune(channel))
        Return screen
    End Function

    ' Closes every form a test opened (their timers stop; My.Forms makes them anew when next used)
    ' and leaves the licence check in force again.
    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        WebcastFixture.Settings()("DeviceOk") = False
    End Sub

    Public Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function Player(ByVal form As Form) As AxWMPLib.AxWindowsMediaPlayer
        Return Find(form, "TV")
    End Function
End Module

Public Class RemoteTests
    Implements IClassFixture(Of WebcastFixture), IDisposable

    Public Sub New(ByVal webcast As WebcastFixture)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebcastFixture.Settings()("MyState") = ""
        CloseAll()
    End Sub

    ' Channel up and down, a three-digit number on the pad, volume up with its meter, mute, and
    ' power off (player stopped behind the powered-off screen) and on (the last channel again).
    <Fact>
    Public Sub Remote_ChangesChannelVolumeAndPower()
        Dim screen = TunedScreen(100)
        Dim remote = DefaultForm(Of QuavoRix.RemoteControl)()
        Dim settings = WebcastFixture.Settings()

        Press(remote, "ChannelUp")
        Assert.Equal(101, settings("LastChannel"))
        Press(remote, "ChannelDown")
        Assert.EndsWith("/media/live/100.ts", Player(screen).URL)
        Press(remote, "Button2_click") : Press(remote, "Button0_click") : Press(remote, "Button0_dbclick")
        Assert.Equal(200, settings("LastChannel"))
        Assert.False(DefaultForm(Of QuavoRix.DisplayTuner)().Visible)

        Dim volume As Integer = Player(screen).settings.volume
        Press(remote, "btn_volume_up_Click")
        Assert.Equal(volume + 5, Player(screen).settings.volume)
        Assert.Equal(New String("|"c, (volume + 5) \ 5), Find(DefaultForm(Of QuavoRix.DisplayVolume)(), "VolumeMeter").Text)
        Press(remote, "MuteButton_Click")
        Assert.True(Player(screen).settings.mute)
        Assert.True(settings("MuteOn"))
        Assert.Equal("MUTE", Find(DefaultForm(Of QuavoRix.DisplayVolume)(), "VolumeMeter").Text)

        Press(remote, "btn_power_Click")
        Assert.True(DefaultForm(Of QuavoRix.TVPoweredOff)().Visible)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Player(screen).playState)
        Press(remote, "btn_power_Click")
        Assert.False(DefaultForm(Of QuavoRix.TVPoweredOff)().Visible)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Player(screen).playState)
        Assert.EndsWith("/media/live/200.ts", Player(screen).URL)
    End Sub

    ' Channel up and down skip the local channels of other states (code TX or CA, My.Settings.MyState)
    ' and stop at channels with no state; in a lineup of other states' locals alone they stop at the
    ' next channel instead of searching on.
    <Fact>
    Public Sub ChannelUpDown_SkipOtherStatesLocals()
        TunedScreen(4)
        WebcastFixture.Settings()("MyState") = "TX"
        Dim remote = DefaultForm(Of QuavoRix.RemoteControl)()
        Press(remote, "ChannelUp")
        Assert.Equal(100, WebcastFixture.Settings()("LastChannel"))
        Press(remote, "ChannelDown")
        Assert.Equal(4, WebcastFixture.Settings()("LastChannel"))

        Dim locals As New DataTable
        locals.Columns.Add("channel", GetType(Integer))
        locals.Columns.Add("code")
        locals.PrimaryKey = {locals.Columns("channel")}
        For Each channel As Integer In {5, 7, 9}
            locals.Rows.Add(channel, "CA")
        Next
        Dim lineup As New QuavoRix.ChannelLineup
        lineup.GetLineup.Tables.Add(locals)
        Dim up = Task.Run(Function() lineup.ChannelUp(5))
        Dim down = Task.Run(Function() lineup.ChannelDown(5))
        Assert.True(up.Wait(5000) And down.Wait(5000))
        Assert.Equal({7, 9}, {up.Result, down.Result})
    End Sub

    ' Fewer than three digits wait on the tuner display until RemoteTimer ticks.
    <Fact>
    Public Sub NumberPad_ShortNumberTunesWhenTimerTicks()
        TunedScreen(100)
        Dim remote = DefaultForm(Of QuavoRix.RemoteControl)()
        Press(remote, "Button7_click")
        Assert.Equal("7", Find(DefaultForm(Of QuavoRix.DisplayTuner)(), "Channel").Text)
        Assert.Equal(100, WebcastFixture.Settings()("LastChannel"))
        Press(remote, "RemoteTimer_Tick")
        Assert.Equal(7, WebcastFixture.Settings()("LastChannel"))
        Assert.False(DefaultForm(Of QuavoRix.DisplayTuner)().Visible)
    End Sub

    ' Digits typed in one go after a press on the picture all reach the main screen: each overlay
    ' shown on the way (the tuner, the channel banner) leaves the keyboard with the player.
    <Fact>
    Public Sub TypedDigits_KeepTheKeyboardWithThePlayer()
        Dim screen = TunedScreen(101)
        screen.Show()
        Player(screen).Focus()
        For Each key As Keys In {Keys.D1, Keys.D0, Keys.D2}
            Application.DoEvents()
            Assert.True(Player(screen).Focused)
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Player(screen), {New KeyEventArgs(key)})
        Next
        Assert.Equal(102, WebcastFixture.Settings()("LastChannel"))
    End Sub

    ' Info shows the banner and time, ratings the channel's rating, pause the paused player with
    ' its time and bar, stop hides them; keys reach the same buttons.
    <Fact>
    Public Sub Remote_InfoRatingsAndPlayOverlays()
        Dim screen = TunedScreen(101)
        Dim remote = DefaultForm(Of QuavoRix.RemoteControl)()
        Press(remote, "btn_info_Click")
        Assert.True(DefaultForm(Of QuavoRix.HDTV_Guide_Short)().Visible)
        Assert.Equal(Now.ToShortTimeString, Find(DefaultForm(Of QuavoRix.DisplayTime)(), "CurrentTime").Text)
        Press(remote, "RatingsButton_Click")
        Assert.Equal("TV-PG", DefaultForm(Of QuavoRix.TVRatings)().Text)

        Press(remote, "RemoteControl_KeyDown", remote, New KeyEventArgs(Keys.Space))
        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, Player(screen).playState)
        Assert.True(DefaultForm(Of QuavoRix.OnDemandProgressBar)().Visible)
        Assert.True(DefaultForm(Of QuavoRix.OnDemandProgressBarTime)().Visible)
        Press(remote, "btn_stop_Click")
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Player(screen).playState)
        Assert.False(DefaultForm(Of QuavoRix.OnDemandProgressBarTime)().Visible)
    End Sub
End Class
