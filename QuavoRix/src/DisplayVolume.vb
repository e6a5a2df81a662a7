''' <summary>
''' The black back colour matches TransparencyKey, so only the green text shows.
''' </summary>
Public Class DisplayVolume

    Private Sub DisplayVolume_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, VolumeMeter.MouseDown
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows the meter text and hides it again HideTimer's 3 s after the last change.
    ''' </summary>
    Public Sub ShowMeter(ByVal _meter As String)
        VolumeMeter.Text = _meter
        HDTV_Screen.Place(Me, ContentAlignment.BottomLeft)
        HideTimer.Stop()
        HideTimer.Start()
    End Sub

    Private Sub HideTimer_Tick(sender As System.Object, e As System.EventArgs) Handles HideTimer.Tick
        HideTimer.Stop()
        Me.Hide()
    End Sub
End Class
