Public Class ExitFullScreen

    Public Sub New()
        InitializeComponent()
        ' Wired by hand here; adding Handles too would run them twice.
        AddHandler Me.Load, AddressOf ExitFullScreen_Load
        AddHandler Me.FullScreenTimer.Tick, AddressOf FullScreenTimer_Tick
    End Sub
    ''' <summary>
    ''' Opens in the middle of the picture; FullScreenTimer hides it 3 s later.
    ''' </summary>
    Private Sub ExitFullScreen_Load(ByVal sender As Object, ByVal e As EventArgs)
        HDTV_Screen.Place(Me, ContentAlignment.MiddleCenter)
        FullScreenTimer.Start()
    End Sub

    Private Sub FullScreenTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        FullScreenTimer.Stop()
        Me.Hide()
    End Sub
End Class
