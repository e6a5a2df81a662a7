Public Class HDTV_Screen
    Public MusicWorkID As Integer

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

    Private Sub TV_KeyDownEvent(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_KeyDownEvent) Handles TV.KeyDownEvent
    End Sub
End Class
