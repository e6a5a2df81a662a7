''' <summary>
''' Full-size powered-off screen whose background image stretches with the form.
''' </summary>
Public Class TVPoweredOff

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, so designer setup never raises it.
        AddHandler Me.MouseDown, AddressOf TVPoweredOff_MouseDown
    End Sub

    ''' <summary>
    ''' The panel covers the form, so its hover and press count as the form's. Resting the mouse
    ''' starts TipTimer; 5 s on, the tip shows.
    ''' </summary>
    Private Sub TVPoweredOff_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover, ScreenPanel.MouseHover
        TipTimer.Start()
    End Sub

    Private Sub TipTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TipTimer.Tick
        TipTimer.Stop()
        If Me.Visible Then ScreenTip.Show()
    End Sub

    ''' <summary>
    ''' A press on the powered-off screen turns the TV on.
    ''' </summary>
    Private Sub TVPoweredOff_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ScreenPanel.MouseDown
        HDTV_Screen.Power()
    End Sub
End Class
