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
    ''' while DeviceOk is False.
    ''' </summary>
    Public Function Tune(ByVal _channel As Integer) As Boolean
        If Not My.Settings.DeviceOk Then Return False
        If Not Lineup.ChannelCheck(_channel) Then _channel = Lineup.FirstChannel
        If Not Lineup.ChannelCheck(_channel) Then Return False
        My.Settings.LastChannel = _channel
        TV.URL = Lineup.GetLineup.Tables(0).Rows.Find(_channel).Item("tuneString")
        Return True
    End Function

    ''' <summary>
    ''' Up and Page Up tune the next channel, Down and Page Down the one before; Escape leaves full
    ''' screen; every other key is the remote's shortcut.
    ''' </summary>
    Private Sub HDTV_Screen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Up, Keys.PageUp
                Tune(Lineup.ChannelUp(My.Settings.LastChannel))
            Case Keys.Down, Keys.PageDown
                Tune(Lineup.ChannelDown(My.Settings.LastChannel))
            Case Keys.Escape
                Me.WindowState = FormWindowState.Normal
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
    ''' The wait cursor shows while the player buffers.
    ''' </summary>
    Private Sub TV_Buffering(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_BufferingEvent)
        If e.newStart Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The player's state (connecting, playing, stopped...) is the screen's tip.
    ''' </summary>
    Private Sub TV_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent)
        ToolTip1.SetToolTip(TV, TV.status)
    End Sub

    ''' <summary>
    ''' The window's title names the channel now playing.
    ''' </summary>
    Private Sub TV_MediaChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent)
        Me.Text = Lineup.ChannelLabel(My.Settings.LastChannel)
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
    ''' Hides the screens shown over live TV: guide, guide info, DVR and the info overlays.
    ''' </summary>
    Public Sub CloseScreens()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf f Is HDTV_Guide OrElse TypeOf f Is HDTV_GuideInfo OrElse TypeOf f Is HDTV_DVR OrElse
               TypeOf f Is HDTV_Guide_Short OrElse TypeOf f Is DisplayTime Then f.Hide()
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
        End If
    End Sub

    ''' <summary>
    ''' Shows the tuned channel's rating badge at the screen's top left for RatingsTimer's 8 s.
    ''' </summary>
    Public Sub ShowRating()
        TVRatings.Text = Lineup.Rating(My.Settings.LastChannel)
        TVRatings.BackgroundImage = My.Resources.rating
        TVRatings.Location = Me.PointToScreen(New Point(20, 20))
        TVRatings.Show()
        TVRatings.RatingsTimer.Start()
    End Sub
End Class
