Public Class ParentalChannelLockOff
    ''' <summary>
    ''' Hides the warning 5 seconds on, then stops so it ticks once.
    ''' </summary>
    Private Sub InvalidTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvalidTimer.Tick
        Try
            Me.InvalidCode.Visible = False
            Me.InvalidTimer.Stop()
            Me.InvalidTimer.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
End Class
