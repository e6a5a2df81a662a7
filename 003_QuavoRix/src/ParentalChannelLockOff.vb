Public Class ParentalChannelLockOff
    ''' <summary>
    ''' The locked channel waiting for the code, and the digits entered so far (LockCode shows a *
    ''' for each).
    ''' </summary>
    Public Channel As Integer
    Private Code As String = ""

    ''' <summary>
    ''' Asks for the code before a locked channel is tuned.
    ''' </summary>
    Public Sub AskCode(ByVal _channel As Integer)
        Channel = _channel
        Code = ""
        LockCode.Text = ""
        Me.Show()
        Me.Activate()
    End Sub

    Public Sub EnterDigit(ByVal _digit As Integer)
        Code &= _digit.ToString
        LockCode.Text = New String("*"c, Code.Length)
    End Sub

    ''' <summary>
    ''' The right code (My.Settings.ParentalLockCode) removes the channel's lock at the service host
    ''' and tunes it; a wrong one shows the invalid-code message until InvalidTimer ticks.
    ''' </summary>
    Public Sub CheckCode()
        If Code = My.Settings.ParentalLockCode Then
            Dim PLock As New ParentalLockService
            PLock.Unlock(PLock.PLockID(Channel))
            Me.Close()
            HDTV_Screen.Tune(Channel)
        Else
            Code = ""
            LockCode.Text = ""
            Me.InvalidCode.Visible = True
            Me.InvalidTimer.Start()
        End If
    End Sub

    Private Sub ParentalChannelLockOff_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                EnterDigit(e.KeyCode - Keys.D0)
            Case Keys.NumPad0 To Keys.NumPad9
                EnterDigit(e.KeyCode - Keys.NumPad0)
            Case Keys.Enter
                CheckCode()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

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
