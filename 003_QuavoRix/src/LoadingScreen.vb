Partial Public Class LoadingScreen

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, since the timer and labels are created there and would
        ' still be Nothing.
        AddHandler Me.MouseDown, AddressOf LoadingScreen_MouseDown
        AddHandler Me.VisibleChanged, AddressOf LoadingScreen_VisibleChanged
        AddHandler SignalTimer.Tick, AddressOf SignalTimer_Tick
        AddHandler _signal.MouseDown, AddressOf _signal_MouseDown
        AddHandler _progress.MouseDown, AddressOf _progress_MouseDown
        AddHandler _title.MouseDown, AddressOf _title_MouseDown
    End Sub

    ''' <summary>
    ''' Refits the progress number on every size change.
    ''' </summary>
    Private Sub LoadingScreen_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        SizeProgress()
    End Sub
    
End Class
