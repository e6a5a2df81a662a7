Public Class ParentalChannelLockOff
    ''' <summary>
    ''' The locked channel waiting for the code, the channel its right code let through (until another
    ''' channel is tuned), and the digits entered so far (LockCode shows a * for each).
    ''' </summary>
    Public Channel As Integer
    Public Unlocked As Integer
    Private Code As String = ""

    ''' <summary>
    ''' True when the channel is locked, in the lineup (ChannelLock) or by the parental lock, and its
    ''' code has not been entered since it was tuned; this screen then asks for the code.
    ''' </summary>
    Public Function Locked(ByVal _channel As Integer) As Boolean
        If _channel = Unlocked Then Return False
        Unlocked = 0
        Channel = _channel
        Code = ""
        LockCode.Text = ""
        Return HDTV_Screen.Lineup.ChannelLock(_channel) = "1" OrElse (New ParentalLockService).IsLocked(_channel)
    End Function

    ''' <summary>
    ''' The code is checked as soon as it has as many digits as ParentalLockCode (or on Enter).
    ''' </summary>
    Public Sub EnterDigit(ByVal _digit As Integer)
        Code &= _digit.ToString
        LockCode.Text = New String("*"c, Code.Length)
        If Code.Length >= Len(My.Settings.ParentalLockCode) Then CheckCode()
    End Sub

    ''' <summary>
    ''' The right code (My.Settings.ParentalLockCode) removes the channel's parental lock at the
    ''' service host and tunes it; a wrong one shows the invalid-code message until InvalidTimer ticks.
    ''' </summary>
    Public Sub CheckCode()
        If Code = My.Settings.ParentalLockCode Then
            Dim PLock As New ParentalLockService
            Dim id As Integer = PLock.PLockID(Channel)
            If id <> 0 Then PLock.Unlock(id)
            Unlocked = Channel
            Me.Hide()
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
                Me.Hide()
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
