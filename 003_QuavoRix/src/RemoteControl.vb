''' <summary>
''' Borderless, always-on-top remote panel; labels act as buttons.
''' </summary>
Public Class RemoteControl

    Private Declare Sub ReleaseCapture Lib "user32" ()
    Private Declare Sub SendMessage Lib "user32" Alias "SendMessageA" (ByVal Hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Public Sub New()
        InitializeComponent()
        ' These handlers are attached here rather than by Handles; adding a Handles clause to any
        ' of them would run it twice per event.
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

    Private Sub MoveForm(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown, RemoteGrid.MouseDown, Me.MouseDown
        ' The borderless form has no title bar, so a press on the panel, the grid or the
        ' background is passed to Windows as a caption press (WM_NCLBUTTONDOWN, HTCAPTION) to
        ' start a drag. Capture is released first, or the control keeps the mouse and no drag
        ' starts.
        ReleaseCapture()
        SendMessage(Me.Handle, &HA1, 2, 0)
    End Sub

    Private Sub LastButton() Handles btn_last.DoubleClick, btn_last.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A label raises DoubleClick, not a second Click, on a quick second press, so both are handled
    ''' to count every press.
    ''' </summary>
    Private Sub GuidePageUp() Handles btn_guide_pageup.DoubleClick, btn_guide_pageup.Click
    End Sub

    Private Sub GuidePageDown() Handles btn_guide_pagedown.DoubleClick, btn_guide_pagedown.Click
    End Sub

    Private Sub GuideUp() Handles btn_guide_up.DoubleClick, btn_guide_up.Click
    End Sub

    Private Sub GuideLeft() Handles btn_guide_left.DoubleClick, btn_guide_left.Click
    End Sub

    Private Sub GuideRight() Handles btn_guide_right.DoubleClick, btn_guide_right.Click
    End Sub
    ''' <summary>
    ''' Only Click is handled, so the second press of a quick double press is not seen.
    ''' </summary>
    Private Sub ChannelUp() Handles btn_channel_up.Click
    End Sub

    Private Sub ChannelDown() Handles btn_channel_down.Click
    End Sub

    Private Sub GuideDown() Handles btn_guide_down.DoubleClick, btn_guide_down.Click
    End Sub

#Region "Volume"

    ''' <summary>
    ''' Holding the button runs the repeat timer until the mouse is released.
    ''' </summary>
    Private Sub VolumeUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_up.MouseDown
        Repeater_volup.Enabled = True
    End Sub
    Private Sub VolumeDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_down.MouseDown
        Repeater_voldown.Enabled = True
    End Sub

    ''' <summary>
    ''' Release stops repeating and restarts the 8000 ms RemoteTimer.
    ''' </summary>
    Private Sub VolumeUp_Disable(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_up.MouseUp
        Repeater_volup.Enabled = False
        RemoteTimer.Start()
    End Sub

    Private Sub VolumeDown_Disable(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_volume_down.MouseUp
        Repeater_voldown.Enabled = False
        RemoteTimer.Start()
    End Sub

#End Region

#Region "Number Pad"


    Private Sub Button9_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
    End Sub
    Private Sub Button9_dbclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.DoubleClick
        Debug.Print("Hi")
    End Sub

#End Region

End Class
