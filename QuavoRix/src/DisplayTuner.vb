''' <summary>
''' Hides itself when it or Channel receives a mouse press.
''' </summary>
Public Class DisplayTuner

    Private Sub DisplayTuner_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, Channel.MouseDown
        Me.Hide()
    End Sub

End Class
