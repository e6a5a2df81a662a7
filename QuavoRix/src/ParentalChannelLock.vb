''' <summary>
''' Asks whether to lock the current channel, driven by arrow keys, Enter, Escape or clicks. Left
''' and Right move a highlight between the two labels and record it in PLockCTL; Enter hands that
''' label to Choose, as a click hands its own. Every outcome closes the form.
''' </summary>
Public Class ParentalChannelLock

    ''' <summary>
    ''' Stays Nothing until the first arrow key, so Enter pressed before any navigation reaches
    ''' Choose with Nothing and only closes.
    ''' </summary>
    Public PLockCTL As Label

    Public Sub Nav(ByVal _direction As String)
        Try
            Select Case _direction
                Case "Right"
                    ' A repeated press in the same direction returns early and leaves the colours
                    ' as they are.
                    If PLockCTL Is btn_no Then Exit Sub

                    PLockCTL = btn_no
                    btn_no.BackColor = Color.Red
                    btn_no.ForeColor = Color.White
                    btn_yes.BackColor = Color.Transparent
                    btn_yes.ForeColor = Color.Black

                Case "Left"
                    If PLockCTL Is btn_yes Then Exit Sub
                    PLockCTL = btn_yes
                    btn_yes.BackColor = Color.PaleGreen
                    btn_no.BackColor = Color.Transparent
                    btn_no.ForeColor = Color.Black
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Yes locks the channel now tuned at the service host; no, or no choice yet, only closes.
    ''' </summary>
    Public Sub Choose(ByVal _choice As Label)
        If _choice Is btn_yes Then
            Dim PLock As New ParentalLockService
            PLock.SetLock(My.Settings.LastChannel)
        End If
        Me.Close()
    End Sub

    Private Sub ParentalChannelLock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                Nav("Left")
            Case Keys.Right
                Nav("Right")
            Case Keys.Enter
                Choose(PLockCTL)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub btn_choice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_yes.Click, btn_no.Click
        Choose(sender)
    End Sub
End Class
