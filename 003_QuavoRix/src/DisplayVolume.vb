''' <summary>
''' The black back colour matches TransparencyKey, so only the green text shows.
''' </summary>
Public Class DisplayVolume

    Private Sub DisplayVolume_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, VolumeMeter.MouseDown

    End Sub
End Class
