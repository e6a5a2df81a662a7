Public Class HDTV_Screen
    Public MusicWorkID As Integer

    ''' <summary>
    ''' The channel lineup read from the service host; every tune looks its channel up here.
    ''' </summary>
    Public Lineup As New ChannelLineup

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates these controls; before it the fields are
        ' Nothing and AddHandler would throw.
        AddHandler Me.MouseDown, AddressOf HDTV_Screen_MouseDown
        AddHandler Me.KeyDown, AddressOf HDTV_Screen_KeyDown
        AddHandler Panel1.MouseDown, AddressOf Panel1_MouseDown
        AddHandler HDTV_Frame.MouseDown, AddressOf HDTV_Frame_MouseDown
        AddHandler TV.Buffering, AddressOf TV_Buffering
        AddHandler TV.PlayStateChange, AddressOf TV_PlayStateChange
        AddHandler TV.MediaChange, AddressOf TV_MediaChange
        AddHandler TV.MouseDownEvent, AddressOf TV_MouseDownEvent
        AddHandler TV.DoubleClickEvent, AddressOf TV_DoubleClickEvent
    End Sub

    ''' <summary>
    ''' Reads the lineup and tunes the last channel watched. A device the licence check refused gets
    ''' neither; the not-authorized screen stays in front.
    ''' </summary>
    Private Sub HDTV_Screen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not My.Settings.DeviceOk Then Exit Sub
        LoadLineup()
        Tune(My.Settings.LastChannel)
    End Sub

    ''' <summary>
    ''' On a device the licence check refused, the not-authorized screens come back in front of the
    ''' main screen as soon as it shows.
    ''' </summary>
    Private Sub HDTV_Screen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Settings.DeviceOk Then
            RemoteControl.Show()
            Exit Sub
        End If
        DeviceNotAuthorized.BringToFront()
        HowToRegisterDevice.BringToFront()
    End Sub

    ''' <summary>
    ''' Reads ChannelLineupXML from the service host. ChannelLineup finds channels with Rows.Find,
    ''' so the channel column becomes the key. A failure is logged and keeps the old lineup.
    ''' </summary>
    Public Function LoadLineup() As Boolean
        Try
            Dim xml As New DataSet
            xml.ReadXml(My.Settings.ChannelLineupXML.Replace(My.Resources.replace, My.Settings.ServiceHost))
            xml.Tables(0).PrimaryKey = {xml.Tables(0).Columns("channel")}
            Lineup.GetLineup = xml
            Return True
        Catch ex As Exception
            Dim _log As New ErrorLogger
            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Plays a channel's tuneString from the lineup (the first channel's when the channel has none)
    ''' and keeps it as My.Settings.LastChannel. The licence check stays in force: nothing is tuned
    ''' while DeviceOk is False. The channel's screens come up first; a channel they keep from
    ''' playing (locked, pay-per-view) stays silent.
    ''' </summary>
    Public Function Tune(ByVal _channel As Integer) As Boolean
        If Not My.Settings.DeviceOk Then Return False
        If Not Lineup.ChannelCheck(_channel) Then _channel = Lineup.FirstChannel
        If Not Lineup.ChannelCheck(_channel) Then Return False
        My.Settings.LastChannel = _channel
        If Not ChannelScreens(_channel) Then
            TV.Ctlcontrols.stop()
            Return True
        End If
        TV.URL = Lineup.GetLineup.Tables(0).Rows.Find(_channel).Item("tuneString")
        Return True
    End Function

    ''' <summary>
    ''' The screens a channel may bring, each hidden again when another channel is tuned; the
    ''' powered-off screen too, so tuning a channel turns the TV on.
    ''' </summary>
    Private Function ChannelScreenForms() As Form()
        Return {ChannelSplash, CourtesyChannel, WSBar_top, WSBar_Bottom, DisableCtls, PPVUNAX, WCMChoice, HDTV_AdScreen, ParentalChannelLockOff, TVPoweredOff}
    End Function

    ''' <summary>
    ''' Shows the channel's number and banner and the screens its lineup entry asks for: the lock
    ''' screen for a locked channel, the not-authorized notice for pay-per-view, the song screen for
    ''' music, the preview reel and courtesy badge, the splash, widescreen bars (a fraction of the
    ''' picture's height) and the cover over the player's controls. Returns False when the channel
    ''' may not play.
    ''' </summary>
    Public Function ChannelScreens(ByVal _channel As Integer) As Boolean
        For Each f As Form In ChannelScreenForms()
            f.Hide()
        Next
        HDTV_AdScreen.HDTV_WMP.Ctlcontrols.stop()
        DisplayChannel.Hide()
        HDTV_Guide_Short.Hide()
        DisplayChannel.Show()
        Place(HDTV_Guide_Short, ContentAlignment.BottomCenter)
        If ParentalChannelLockOff.Locked(_channel) Then
            Place(ParentalChannelLockOff, ContentAlignment.MiddleCenter)
            Return False
        End If
        Select Case Lineup.Type(_channel)
            Case "PPV"
                Place(PPVUNAX)
                Return False
            Case "Courtesy"
                Dim show As DataRow = CurrentShow(_channel)
                HDTV_AdScreen._end = If(show Is Nothing, Date.MaxValue, CDate(show("starttimestring")).AddMinutes(CInt(show("runtime"))))
                Place(HDTV_AdScreen)
                HDTV_AdScreen.HDTV_WMP.URL = Lineup.GetLineup.Tables(0).Rows.Find(_channel).Item("tuneString")
                CourtesyChannel.Show()
                Return False
        End Select
        If Lineup.SplashOn(_channel) Then
            ChannelSplash._Channel = _channel
            Place(ChannelSplash)
        End If
        Dim area As Rectangle = TV.RectangleToScreen(TV.ClientRectangle)
        If Lineup.WidescreenBarTop(_channel) > 0 Then
            WSBar_top.Height = CInt(area.Height * Lineup.WidescreenBarTop(_channel))
            Place(WSBar_top, ContentAlignment.TopCenter)
        End If
        If Lineup.WidescreenBarBottom(_channel) > 0 Then
            WSBar_Bottom.Height = CInt(area.Height * Lineup.WidescreenBarBottom(_channel))
            Place(WSBar_Bottom, ContentAlignment.BottomCenter)
        End If
        If Lineup.DisableCtls(_channel) Then Place(DisableCtls, ContentAlignment.BottomCenter)
        Return True
    End Function

    ''' <summary>
    ''' Shows a screen over the picture: covering it, along its top or bottom edge (full width), in a
    ''' corner, or in the middle.
    ''' </summary>
    Public Sub Place(ByVal _form As Form, Optional ByVal _where As ContentAlignment = 0)
        Dim area As Rectangle = TV.RectangleToScreen(TV.ClientRectangle)
        _form.StartPosition = FormStartPosition.Manual
        Select Case _where
            Case 0
                _form.Bounds = area
            Case ContentAlignment.TopCenter
                _form.Bounds = New Rectangle(area.Left, area.Top, area.Width, _form.Height)
            Case ContentAlignment.BottomCenter
                _form.Bounds = New Rectangle(area.Left, area.Bottom - _form.Height, area.Width, _form.Height)
            Case ContentAlignment.TopLeft
                _form.Location = New Point(area.Left + 20, area.Top + 20)
            Case ContentAlignment.TopRight
                _form.Location = New Point(area.Right - _form.Width - 20, area.Top + 20)
            Case ContentAlignment.BottomLeft
                _form.Location = New Point(area.Left + 20, area.Bottom - _form.Height - 20)
            Case ContentAlignment.BottomRight
                _form.Location = New Point(area.Right - _form.Width - 20, area.Bottom - _form.Height - 20)
            Case Else
                _form.Location = New Point(area.Left + (area.Width - _form.Width) \ 2, area.Top + (area.Height - _form.Height) \ 2)
        End Select
        If Not _form.Visible Then _form.Show()
        ' An overlay takes no keys: if it took the keyboard on showing, the player has it again, as
        ' after a press on the picture. The lock screens and the ad screen (KeyPreview) take keys.
        If Not (_form.KeyPreview OrElse TypeOf _form Is ParentalChannelLockOff OrElse TypeOf _form Is ParentalChannelLock) Then _form.BeginInvoke(Sub() If _form.ContainsFocus Then TV.Focus())
    End Sub

    ''' <summary>
    ''' The guide's show on a channel now (start at or before now, ending after it), or Nothing.
    ''' </summary>
    Public Function CurrentShow(ByVal _channel As Integer) As DataRow
        Try
            Dim shows As DataTable = New ProgrammingGuide().ByChannel(_channel.ToString)
            If shows Is Nothing Then Return Nothing
            For Each show As DataRow In shows.Rows
                Dim start As Date = CDate(show("starttimestring"))
                If start <= Now AndAlso start.AddMinutes(CInt(show("runtime"))) > Now Then Return show
            Next
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Power off closes every screen and overlay and stops the player behind the powered-off screen;
    ''' power on tunes the last channel again.
    ''' </summary>
    Public Sub Power()
        If TVPoweredOff.Visible Then
            TVPoweredOff.Hide()
            Tune(My.Settings.LastChannel)
        Else
            For Each f As Form In ChannelScreenForms()
                f.Hide()
            Next
            CloseScreens()
            TV.Ctlcontrols.stop()
            HDTV_AdScreen.HDTV_WMP.Ctlcontrols.stop()
            Place(TVPoweredOff)
        End If
    End Sub

    ''' <summary>
    ''' Up and Page Up tune the next channel, Down and Page Down the one before; Escape leaves full
    ''' screen; F12 opens service mode; every other key is the remote's shortcut.
    ''' </summary>
    Private Sub HDTV_Screen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Up, Keys.PageUp
                Tune(Lineup.ChannelUp(My.Settings.LastChannel))
            Case Keys.Down, Keys.PageDown
                Tune(Lineup.ChannelDown(My.Settings.LastChannel))
            Case Keys.Escape
                Me.WindowState = FormWindowState.Normal
            Case Keys.F12
                EnterServiceMode.Show()
            Case Else
                RemoteControl.RemoteControl_KeyDown(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' A press anywhere on the screen gives the player the focus, so the keys reach it.
    ''' </summary>
    Private Sub HDTV_Screen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        TV.Focus()
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        TV.Focus()
    End Sub

    Private Sub HDTV_Frame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        TV.Focus()
    End Sub

    Private Sub TV_MouseDownEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MouseDownEvent)
        TV.Focus()
        If e.nButton = 2 Then RemoteControl.Show()
    End Sub

    ''' <summary>
    ''' A double click switches between full screen and the window.
    ''' </summary>
    Private Sub TV_DoubleClickEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_DoubleClickEvent)
        ToggleFullScreen()
    End Sub

    ''' <summary>
    ''' The wait cursor and the loading screen show while the player buffers; a channel the lineup
    ''' marks slow shows the be-patient notice instead.
    ''' </summary>
    Private Sub TV_Buffering(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_BufferingEvent)
        If e.newStart Then
            Me.Cursor = Cursors.WaitCursor
            If Lineup.Slow(My.Settings.LastChannel) Then
                BePatient.Show()
            Else
                Place(LoadingScreen)
            End If
        Else
            Me.Cursor = Cursors.Default
            LoadingScreen.Hide()
            BePatient.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The player's state (connecting, playing, stopped...) is the screen's tip.
    ''' </summary>
    Private Sub TV_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent)
        ToolTip1.SetToolTip(TV, TV.status)
    End Sub

    ''' <summary>
    ''' The window's title names the channel now playing. On a music channel the stream names the
    ''' song (MusicWorkID), and the song screen shows it.
    ''' </summary>
    Private Sub TV_MediaChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent)
        Me.Text = Lineup.ChannelLabel(My.Settings.LastChannel)
        If Lineup.Type(My.Settings.LastChannel) = "Music" Then
            MusicWorkID = Val(TV.currentMedia.getItemInfo("MusicWorkID"))
            If WCMChoice.Visible Then WCMChoice.GetMusicInfo(MusicWorkID) Else Place(WCMChoice)
        End If
    End Sub

    Private Sub TV_KeyDownEvent(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_KeyDownEvent) Handles TV.KeyDownEvent
        HDTV_Screen_KeyDown(sender, New KeyEventArgs(CType(e.nKeyCode, Keys)))
    End Sub
    ''' <summary>
    ''' Records what is on the tuned channel (the remote's record button and shortcut): the guide's
    ''' show airing now on it, through the DVR interface, unless it is recorded already.
    ''' </summary>
    Public Sub Record()
        If Not My.Settings.DeviceOk Then Exit Sub
        Try
            Dim guide As New DataSet
            guide.ReadXml(My.Settings.ProgramGuide.Replace(My.Resources.replace, My.Settings.ServiceHost))
            For Each show As DataRow In guide.Tables(0).Select("channelid = " & My.Settings.LastChannel)
                If show("starttime") <= Now AndAlso Now < CDate(show("starttime")).AddMinutes(show("runtime")) Then
                    If Not HDTV_DVR.DVRS.CheckForRecording(show("broadcastid")) Then HDTV_DVR.DVRS.Record(show("broadcastid"))
                End If
            Next
        Catch ex As Exception
            Dim _log As New ErrorLogger
            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves a recording being watched (its position kept) and hides the screens shown over live TV:
    ''' guide, guide info, DVR, ad screen and the overlays.
    ''' </summary>
    Public Sub CloseScreens()
        HDTV_DVR.LeavePlayback()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf f Is HDTV_Guide OrElse TypeOf f Is HDTV_GuideInfo OrElse TypeOf f Is HDTV_DVR OrElse TypeOf f Is HDTV_DVR_GO OrElse TypeOf f Is HDTV_AdScreen OrElse
               TypeOf f Is HDTV_Guide_Short OrElse TypeOf f Is DisplayTime OrElse TypeOf f Is DisplayChannel OrElse TypeOf f Is DisplayTuner OrElse
               TypeOf f Is DisplayVolume OrElse TypeOf f Is TVRatings OrElse TypeOf f Is OnDemandProgressBar OrElse
               TypeOf f Is OnDemandProgressBarTime OrElse TypeOf f Is OnDemandProgressBarTitle Then f.Hide()
        Next
    End Sub

    ''' <summary>
    ''' Switches between full screen and the window; in full screen ExitFullScreen tells how to
    ''' leave it.
    ''' </summary>
    Public Sub ToggleFullScreen()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
            Place(ExitFullScreen, ContentAlignment.MiddleCenter)
            ExitFullScreen.FullScreenTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Shows the tuned channel's rating badge at the picture's top left for RatingsTimer's 8 s; a
    ''' channel rated "auto" takes the rating of the show on now.
    ''' </summary>
    Public Sub ShowRating()
        TVRatings.Text = Lineup.Rating(My.Settings.LastChannel)
        If TVRatings.Text = "auto" Then
            Dim show As DataRow = CurrentShow(My.Settings.LastChannel)
            TVRatings.Text = If(show Is Nothing, "", show("rating").ToString)
        End If
        TVRatings.BackgroundImage = My.Resources.rating
        Place(TVRatings, ContentAlignment.TopLeft)
        TVRatings.Invalidate()
        TVRatings.RatingsTimer.Start()
    End Sub
End Class
