''' <summary>
''' Turns the remote window's clicks, double-clicks and key presses into commands on the other
''' screens. Tuning and the player's transport go to HDTV_Screen, the guide and DVR buttons to
''' HDTV_Guide and HDTV_DVR, and volume and mute to the embedded Windows Media Player. Digits
''' collect in TunerDigits and show on DisplayTuner until three are typed, Enter is pressed or
''' RemoteTimer ticks; TuneDigits then tunes the number and clears it. Holding a volume button
''' enables a repeater timer that steps the volume on each tick until mouse-up, or hiding the form,
''' disables it. Dragging the panel, the grid or the form body moves the window.
''' </summary>
Public Class RemoteControl

    ''' <summary>
    ''' These two user32 calls are used only by MoveForm, so that a press on the form can drag the
    ''' window.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32" ()
    ''' <summary>
    ''' The ANSI entry point is bound and declared as a Sub, so MoveForm reads no return value; the
    ''' window handle is passed as a 32-bit Integer.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32" Alias "SendMessageA" (ByVal Hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' InitializeComponent must run first because every AddHandler below needs its control to
    ''' exist. A control wired here must not also get a Handles clause for the same event, or its
    ''' handler would run twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf RemoteControl_VisibleChanged
        AddHandler Me.KeyDown, AddressOf RemoteControl_KeyDown
        AddHandler Repeater_volup.Tick, AddressOf Repeater_volup_Tick
        AddHandler Repeater_voldown.Tick, AddressOf Repeater_voldown_Tick
        AddHandler btn_power.Click, AddressOf btn_power_Click
        AddHandler btn_ondemand.Click, AddressOf btn_ondemand_Click
        AddHandler btn_rewind.Click, AddressOf btn_rewind_Click
        AddHandler btn_play.Click, AddressOf btn_play_Click
        AddHandler btn_fastforward.Click, AddressOf btn_fastforward_Click
        AddHandler btn_stop.Click, AddressOf btn_stop_Click
        AddHandler btn_pause.Click, AddressOf btn_pause_Click
        AddHandler btn_rec.Click, AddressOf btn_rec_Click
        AddHandler btn_dvr.Click, AddressOf btn_dvr_Click
        AddHandler btn_live.Click, AddressOf btn_live_Click
        AddHandler btn_exit.Click, AddressOf btn_exit_Click
        AddHandler btn_menu.Click, AddressOf btn_menu_Click
        AddHandler GuideButton.Click, AddressOf GuideButton_Click
        AddHandler btn_guide_ok.Click, AddressOf btn_guide_ok_Click
        AddHandler btn_volume_down.Click, AddressOf btn_volume_down_Click
        AddHandler btn_volume_up.Click, AddressOf btn_volume_up_Click
        AddHandler btn_info.Click, AddressOf btn_info_Click
        AddHandler MuteButton.Click, AddressOf MuteButton_Click
        AddHandler RatingsButton.Click, AddressOf RatingsButton_Click
        ' Both events of each digit button enter the same digit, so a press reported as a
        ' double-click still adds its digit.
        AddHandler Button6.DoubleClick, AddressOf Button6_dbclick
        AddHandler Button6.Click, AddressOf Button6_click
        AddHandler Button3.DoubleClick, AddressOf Button3_dbclick
        AddHandler Button3.Click, AddressOf Button3_click
        AddHandler Button0.DoubleClick, AddressOf Button0_dbclick
        AddHandler Button0.Click, AddressOf Button0_click
        AddHandler Button8.DoubleClick, AddressOf Button8_dbclick
        AddHandler Button8.Click, AddressOf Button8_click
        AddHandler Button5.DoubleClick, AddressOf Button5_dbclick
        AddHandler Button5.Click, AddressOf Button5_click
        AddHandler Button2.DoubleClick, AddressOf Button2_dbclick
        AddHandler Button2.Click, AddressOf Button2_click
        AddHandler LockButton.Click, AddressOf LockButton_Click
        AddHandler Button7.DoubleClick, AddressOf Button7_dbclick
        AddHandler Button7.Click, AddressOf Button7_click
        AddHandler Button4.DoubleClick, AddressOf Button4_dbclick
        AddHandler Button4.Click, AddressOf Button4_click
        AddHandler Button1.DoubleClick, AddressOf Button1_dbclick
        AddHandler Button1.Click, AddressOf Button1_click
    End Sub

    ''' <summary>
    ''' One step is both the volume increment and the unit of the meter: full volume 100 \ 5 gives
    ''' 20 bars.
    ''' </summary>
    Private Const VolumeStep As Integer = 5
    ''' <summary>
    ''' Pending channel digits, shared by EnterDigit, TuneDigits and the RemoteTimer tick;
    ''' TuneDigits empties it before tuning.
    ''' </summary>
    Private TunerDigits As String = ""

    ''' <summary>
    ''' Releasing capture and then sending WM_NCLBUTTONDOWN (&amp;HA1) with HTCAPTION (2) makes
    ''' Windows treat the press as a press on a title bar, so it drags the borderless window.
    ''' </summary>
    Private Sub MoveForm(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown, RemoteGrid.MouseDown, Me.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, &HA1, 2, 0)
    End Sub

    Private Sub LastButton() Handles btn_last.DoubleClick, btn_last.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each guide button sends a made-up KeyEventArgs to HDTV_Guide's own key handler, with Me as
    ''' sender, so the guide screen keeps a single place for its key logic. A Click on these buttons
    ''' also runs DVRNav, which acts only while HDTV_DVR is visible; the key is sent to the guide
    ''' either way.
    ''' </summary>
    Private Sub GuidePageUp() Handles btn_guide_pageup.DoubleClick, btn_guide_pageup.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.PageUp))
    End Sub

    Private Sub GuidePageDown() Handles btn_guide_pagedown.DoubleClick, btn_guide_pagedown.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.PageDown))
    End Sub

    Private Sub GuideUp() Handles btn_guide_up.DoubleClick, btn_guide_up.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.Up))
    End Sub

    Private Sub GuideLeft() Handles btn_guide_left.DoubleClick, btn_guide_left.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.Left))
    End Sub

    Private Sub GuideRight() Handles btn_guide_right.DoubleClick, btn_guide_right.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.Right))
    End Sub
    ''' <summary>
    ''' The next channel is worked out from My.Settings.LastChannel, so this relies on that setting
    ''' holding the channel now tuned. Only Click is handled here, unlike the guide arrows.
    ''' </summary>
    Private Sub ChannelUp() Handles btn_channel_up.Click
        HDTV_Screen.Tune(HDTV_Screen.Lineup.ChannelUp(My.Settings.LastChannel))
    End Sub

    Private Sub ChannelDown() Handles btn_channel_down.Click
        HDTV_Screen.Tune(HDTV_Screen.Lineup.ChannelDown(My.Settings.LastChannel))
    End Sub

    Private Sub GuideDown() Handles btn_guide_down.DoubleClick, btn_guide_down.Click
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.Down))
    End Sub

    Private Sub btn_power_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.Power()
    End Sub

    Private Sub btn_ondemand_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_DVR.Show()
    End Sub

    Private Sub btn_play_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In a one-line If, both statements after Then are conditional, so while either DVR screen
        ' is up the recording plays and the player is left alone.
        If HDTV_DVR.Visible OrElse HDTV_DVR_GO.Visible Then HDTV_DVR.PlayShow() : Exit Sub
        HDTV_Screen.TV.Ctlcontrols.play()
        ' ShowTransport returns the time control, so the overlay is shown and told the play state
        ' in one call.
        ShowTransport().Play()
    End Sub

    Private Sub btn_pause_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.TV.Ctlcontrols.pause()
        ShowTransport().Pause()
    End Sub

    Private Sub btn_stop_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.TV.Ctlcontrols.stop()
        ' Stop hides the same three overlays that ShowTransport shows, instead of telling the time
        ' control a new state.
        OnDemandProgressBarTime.Hide()
        OnDemandProgressBar.Hide()
        OnDemandProgressBarTitle.Hide()
    End Sub

    Private Sub btn_rewind_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rewind and fast forward use the player's fastReverse and fastForward, then mark the
        ' overlay to match.
        HDTV_Screen.TV.Ctlcontrols.fastReverse()
        ShowTransport().Rewind()
    End Sub

    Private Sub btn_fastforward_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.TV.Ctlcontrols.fastForward()
        ShowTransport().FastForward()
    End Sub

    ''' <summary>
    ''' The title, progress bar and time show over the picture while play is driven.
    ''' </summary>
    Private Function ShowTransport() As OnDemandProgressBarTime
        OnDemandProgressBarTitle.Show()
        OnDemandProgressBar.Show()
        OnDemandProgressBarTime.Show()
        Return OnDemandProgressBarTime
    End Function

    Private Sub btn_rec_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.Record()
    End Sub

    Private Sub btn_dvr_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_DVR.Show()
    End Sub

    ''' <summary>
    ''' Back to live TV: the screens over it close and the last channel plays again.
    ''' </summary>
    Private Sub btn_live_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.CloseScreens()
        ' The screens close before the tune, so the live channel is what remains in view.
        HDTV_Screen.Tune(My.Settings.LastChannel)
    End Sub

    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.CloseScreens()
    End Sub

    Private Sub btn_menu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The menu button only switches HDTV_Screen between full screen and windowed.
        HDTV_Screen.ToggleFullScreen()
    End Sub

    Private Sub GuideButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Guide.Show()
    End Sub

    ''' <summary>
    ''' The guide buttons go to the guide screen in front as its keys (arrows, Page Up/Down, Enter).
    ''' </summary>
    Private Sub btn_guide_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While the DVR list is up, OK selects the highlighted show and the guide gets no Enter
        ' key.
        If HDTV_DVR.Visible Then HDTV_DVR.SelectShow() : Exit Sub
        HDTV_Guide.HDTV_Guide_KeyDown(Me, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Info shows what is on the tuned channel, and the time.
    ''' </summary>
    Private Sub btn_info_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both overlays go through HDTV_Screen.Place, the guide summary at the bottom and the
        ' clock in the middle.
        HDTV_Screen.Place(HDTV_Guide_Short, ContentAlignment.BottomCenter)
        HDTV_Screen.Place(DisplayTime, ContentAlignment.MiddleCenter)
    End Sub

    Private Sub RatingsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.ShowRating()
    End Sub

    Private Sub LockButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        HDTV_Screen.Place(ParentalChannelLock, ContentAlignment.MiddleCenter)
    End Sub

    ''' <summary>
    ''' The remote opens at the right edge of the main screen; hiding it stops any volume repeat.
    ''' </summary>
    Private Sub RemoteControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Visible Then
            ' Right edges line up and top edges match: a screen whose Right is 1280, with a remote
            ' 200 wide, puts the remote's Left at 1080.
            Me.Location = New Point(HDTV_Screen.Right - Me.Width, HDTV_Screen.Top)
        Else
            ' A hidden form gets no MouseUp, so a repeater left running would keep changing the
            ' volume; both are turned off here.
            Repeater_volup.Enabled = False
            Repeater_voldown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: digits and Enter for a channel number, arrows and Page Up/Down for the
    ''' next channel, +/- for the volume, letters for the other buttons, Escape to exit.
    ''' </summary>
    Friend Sub RemoteControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                ' Key codes for the digits are consecutive, so subtracting D0 gives the digit: D7
                ' - D0 = 7. The NumPad range works the same way.
                EnterDigit(e.KeyCode - Keys.D0)
            Case Keys.NumPad0 To Keys.NumPad9
                EnterDigit(e.KeyCode - Keys.NumPad0)
            Case Keys.Enter
                TuneDigits()
            Case Keys.Up, Keys.PageUp
                ChannelUp()
            Case Keys.Down, Keys.PageDown
                ChannelDown()
            ' Both the numeric keypad and the main keyboard keys for plus and minus are accepted.
            Case Keys.Add, Keys.Oemplus
                ChangeVolume(VolumeStep)
            Case Keys.Subtract, Keys.OemMinus
                ChangeVolume(-VolumeStep)
            Case Keys.M
                ' The KeyEventArgs is passed on as the EventArgs the button handlers take, so keys
                ' and clicks share one path.
                MuteButton_Click(sender, e)
            Case Keys.I
                btn_info_Click(sender, e)
            Case Keys.T
                HDTV_Screen.Place(DisplayTime, ContentAlignment.MiddleCenter)
            Case Keys.G
                GuideButton_Click(sender, e)
            Case Keys.R
                btn_rec_Click(sender, e)
            Case Keys.P
                btn_play_Click(sender, e)
            Case Keys.Space
                btn_pause_Click(sender, e)
            Case Keys.S
                btn_stop_Click(sender, e)
            Case Keys.F
                btn_fastforward_Click(sender, e)
            Case Keys.B
                btn_rewind_Click(sender, e)
            Case Keys.L
                LockButton_Click(sender, e)
            Case Keys.O
                btn_power_Click(sender, e)
            Case Keys.Escape
                btn_exit_Click(sender, e)
        End Select
    End Sub

#Region "Volume"

    Private Sub VolumeUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_up.MouseDown
        ' Holding the button lets Repeater_volup step the volume each tick. The release still
        ' raises Click, which adds one more step through btn_volume_up_Click.
        Repeater_volup.Enabled = True
    End Sub
    Private Sub VolumeDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_down.MouseDown
        Repeater_voldown.Enabled = True
    End Sub

    Private Sub VolumeUp_Disable(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_up.MouseUp
        Repeater_volup.Enabled = False
        ' Starting RemoteTimer here leads to one TuneDigits call when it ticks: it tunes any
        ' pending digits, and with none it just stops the timer.
        RemoteTimer.Start()
    End Sub

    Private Sub VolumeDown_Disable(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_down.MouseUp
        Repeater_voldown.Enabled = False
        RemoteTimer.Start()
    End Sub

    Private Sub Repeater_volup_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ChangeVolume(VolumeStep)
    End Sub

    Private Sub Repeater_voldown_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ChangeVolume(-VolumeStep)
    End Sub

    Private Sub btn_volume_up_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ChangeVolume(VolumeStep)
    End Sub

    Private Sub btn_volume_down_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ChangeVolume(-VolumeStep)
    End Sub

    ''' <summary>
    ''' Moves the player's volume (0 to 100) by _step, ends a mute, and shows the meter: one bar
    ''' for every VolumeStep.
    ''' </summary>
    Public Sub ChangeVolume(ByVal _step As Integer)
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = HDTV_Screen.TV
        ' The sum is clamped to 0..100: at 98, +5 gives 100; at 3, -5 gives 0.
        tv.settings.volume = Math.Max(0, Math.Min(100, tv.settings.volume + _step))
        ' Any volume change ends a mute, and the saved MuteOn setting follows the player.
        tv.settings.mute = False
        My.Settings.MuteOn = False
        ' Integer division sets the number of bars: volume 47 \ 5 draws 9.
        DisplayVolume.ShowMeter(New String("|"c, tv.settings.volume \ VolumeStep))
    End Sub

    Private Sub MuteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = HDTV_Screen.TV
        ' Mute toggles the player's own flag, and MuteOn is copied from it so the setting cannot
        ' drift from the player.
        tv.settings.mute = Not tv.settings.mute
        My.Settings.MuteOn = tv.settings.mute
        If tv.settings.mute Then
            DisplayVolume.ShowMeter("MUTE")
        Else
            DisplayVolume.ShowMeter(New String("|"c, tv.settings.volume \ VolumeStep))
        End If
    End Sub

#End Region

#Region "Number Pad"


    ''' <summary>
    ''' Button9 is wired by Handles clauses, where the other digit buttons are wired in the
    ''' constructor.
    ''' </summary>
    Private Sub Button9_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        EnterDigit(9)
    End Sub
    Private Sub Button9_dbclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.DoubleClick
        Debug.Print("Hi")
    End Sub

    ''' <summary>
    ''' Each digit joins the number shown on DisplayTuner (or the code, while the lock screen asks for
    ''' it). Three digits tune at once; fewer tune when RemoteTimer ticks or Enter is pressed.
    ''' </summary>
    Public Sub EnterDigit(ByVal _digit As Integer)
        ' While the lock-off screen is up, the digit goes to its code entry and TunerDigits is
        ' left unchanged.
        If ParentalChannelLockOff.Visible Then
            ParentalChannelLockOff.EnterDigit(_digit)
            Exit Sub
        End If
        TunerDigits &= _digit.ToString
        DisplayTuner.Channel.Text = TunerDigits
        HDTV_Screen.Place(DisplayTuner, ContentAlignment.TopRight)
        ' Stopping and then starting the timer restarts the wait, so each digit gets the full
        ' interval before a short number is tuned.
        RemoteTimer.Stop()
        ' Three digits tune at once: 0, 5, 2 build "052", which TuneDigits turns into channel 52.
        If TunerDigits.Length >= 3 Then
            TuneDigits()
        Else
            RemoteTimer.Start()
        End If
    End Sub

    Public Sub TuneDigits()
        ' The timer is stopped first so that a later tick cannot tune a second time.
        RemoteTimer.Stop()
        ' With no digits, Enter or a timer tick does nothing, and CInt never receives an empty
        ' string.
        If TunerDigits = "" Then Exit Sub
        Dim channel As Integer = CInt(TunerDigits)
        ' The buffer is cleared before Tune, so the next digit starts a new number.
        TunerDigits = ""
        DisplayTuner.Hide()
        HDTV_Screen.Tune(channel)
    End Sub

    Private Sub RemoteTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoteTimer.Tick
        TuneDigits()
    End Sub

    Private Sub Button0_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(0)
    End Sub
    Private Sub Button0_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(0)
    End Sub

    Private Sub Button1_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(1)
    End Sub
    Private Sub Button1_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(1)
    End Sub

    Private Sub Button2_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(2)
    End Sub
    Private Sub Button2_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(2)
    End Sub

    Private Sub Button3_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(3)
    End Sub
    Private Sub Button3_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(3)
    End Sub

    Private Sub Button4_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(4)
    End Sub
    Private Sub Button4_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(4)
    End Sub

    Private Sub Button5_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(5)
    End Sub
    Private Sub Button5_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(5)
    End Sub

    Private Sub Button6_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(6)
    End Sub
    Private Sub Button6_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(6)
    End Sub

    Private Sub Button7_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(7)
    End Sub
    Private Sub Button7_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(7)
    End Sub

    Private Sub Button8_click(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(8)
    End Sub
    Private Sub Button8_dbclick(ByVal sender As Object, ByVal e As System.EventArgs)
        EnterDigit(8)
    End Sub

#End Region

    ''' <summary>
    ''' While the DVR list is up, the guide's arrows move its highlight (up/down, a page with page
    ''' up/down) and left/right change its sort order; OK opens the show's menu and play plays it.
    ''' </summary>
    Private Sub DVRNav(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_guide_up.Click, btn_guide_down.Click, btn_guide_left.Click, btn_guide_right.Click, btn_guide_pageup.Click, btn_guide_pagedown.Click
        ' DVRNav only acts while the DVR list is up; when it is not, the guide has already been
        ' sent the key.
        If Not HDTV_DVR.Visible Then Exit Sub
        ' Select Case True runs the first case whose test is true, and here that test is which
        ' button raised the Click.
        Select Case True
            Case sender Is btn_guide_up : HDTV_DVR.NavUp()
            Case sender Is btn_guide_down : HDTV_DVR.NavDown()
            Case sender Is btn_guide_left : HDTV_DVR.Sort("down")
            Case sender Is btn_guide_right : HDTV_DVR.Sort("up")
            Case sender Is btn_guide_pageup : HDTV_DVR.Nav("moremenu")
            Case sender Is btn_guide_pagedown : HDTV_DVR.Nav("dwn")
        End Select
    End Sub

End Class
