' Shows a counter that climbs from 000 to 100 while the screen is visible, with a status line
' under "Signal", and hides on any mouse press. Showing resets the count and starts SignalTimer,
' and hiding stops it. Each tick advances the count and reads HDTV_Screen.TV.status. Resizing lays
' the counter out beside the signal label.
Partial Public Class LoadingScreen

    Public Sub New()
        InitializeComponent()
        ' A press on the form or on any of its three labels hides it.
        AddHandler Me.MouseDown, AddressOf LoadingScreen_MouseDown
        AddHandler Me.VisibleChanged, AddressOf LoadingScreen_VisibleChanged
        AddHandler SignalTimer.Tick, AddressOf SignalTimer_Tick
        AddHandler _signal.MouseDown, AddressOf _signal_MouseDown
        AddHandler _progress.MouseDown, AddressOf _progress_MouseDown
        AddHandler _title.MouseDown, AddressOf _title_MouseDown
    End Sub

    Private Sub LoadingScreen_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        SizeProgress()
    End Sub
    
    Private _count As Integer

    ''' <summary>
    ''' Each showing counts from 000 and names the player's state.
    ''' </summary>
    Private Sub LoadingScreen_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then
            ' The field keeps its value across hides, so it is reset here.
            _count = 0
            _progress.Text = "000"
            _signal.Text = "Signal" & vbCrLf & My.Resources.LOADING
            SignalTimer.Start()
        Else
            SignalTimer.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Counts up to 100 while the player buffers, and shows the player's status under "Signal".
    ''' </summary>
    Private Sub SignalTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' The count stops at 100, but later ticks still refresh the status text.
        If _count < 100 Then _count += 1
        ' Zero-padded, so 7 shows as "007".
        _progress.Text = _count.ToString("000")
        _signal.Text = "Signal" & vbCrLf & HDTV_Screen.TV.status
    End Sub

    ''' <summary>
    ''' Fits the number to the right of the signal column and scales its font with the form.
    ''' </summary>
    Public Sub SizeProgress()
        Try
            ' Integer division, e.g. a height of 300 gives size 30, and below 120 the floor of 12
            ' applies.
            _progress.Font = New Font(_progress.Font.FontFamily, Math.Max(12, Me.ClientSize.Height \ 10), _progress.Font.Style)
            ' Fills the space right of _signal less a 20-pixel margin; Max(1, …) avoids zero or
            ' negative sizes.
            _progress.Size = New Size(Math.Max(1, Me.ClientSize.Width - _signal.Right - 20), Math.Max(1, Me.ClientSize.Height \ 3))
            ' Centres the counter vertically.
            _progress.Location = New Point(_signal.Right, (Me.ClientSize.Height - _progress.Height) \ 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadingScreen_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub _signal_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub _progress_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub _title_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
