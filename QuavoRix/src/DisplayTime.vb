''' <summary>
''' Sets CurrentTime to the short time whenever it becomes visible; a mouse press on it or the label
''' hides it again.
''' </summary>
Public Class DisplayTime

    Private Sub DisplayTime_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then
            Me.CurrentTime.Text = Now.ToShortTimeString
        End If


    End Sub


    Private Sub DisplayTime_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, CurrentTime.MouseDown
        Me.Hide()
    End Sub
End Class
