Public Class ExitFullScreen

    Public Sub New()
        InitializeComponent()
        ' Wired by hand here; adding Handles too would run them twice.
        AddHandler Me.Load, AddressOf ExitFullScreen_Load
        AddHandler Me.FullScreenTimer.Tick, AddressOf FullScreenTimer_Tick
    End Sub
End Class
