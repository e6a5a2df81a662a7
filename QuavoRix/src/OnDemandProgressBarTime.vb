' Keeps an on-screen time readout and a state button in step with the player. While the form is
' visible, PositionTimer refreshes the text and, when the progress bar is showing, the bar too.
' Play, FastForward and Rewind set the button, refit the form and restart HideTimer, whose tick
' hides this form, the bar and the title. Pause stops that countdown so the readout stays up.
Imports System.Windows.Forms

Public Class OnDemandProgressBarTime

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler HideTimer.Tick, AddressOf HideTimer_Tick
    End Sub

    Private Sub PositionTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PositionTimer.Tick
        Try
            ' A failure here is written to the error log rather than leaving the tick handler.
            SetPosition()
        Catch ex As Exception
            Dim ez As New ErrorLogger
            ez.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName + " V" + Application.ProductVersion)
        End Try
      
    End Sub

    Sub Pause()
        Try
            _ff.Visible = True
            _rew.Visible = False
            _ff.BackgroundImage = My.Resources.pause
            SizeMe()
            ' Stopping the countdown keeps the paused readout on screen until a later state call
            ' restarts it.
            If HideTimer.Enabled Then
                HideTimer.Stop()
                HideTimer.Enabled = False
            End If
        Catch ex As Exception
            'probably file problem so ignore
        End Try
        
    End Sub
    Sub FastForward()
        Try

       
        _ff.Visible = True
        _rew.Visible = False
        _ff.BackgroundImage = My.Resources.fastforward
        SizeMe()
        ' Stopping and then starting again restarts the full interval, so repeated presses keep
        ' the overlay up; a disabled timer is enabled first.
        If HideTimer.Enabled Then
            HideTimer.Stop()
        Else
            HideTimer.Enabled = True
        End If
        HideTimer.Start()
        Catch ex As Exception

        End Try
    End Sub
    Sub Rewind()
        Try
       
        _rew.Visible = True
        _ff.Visible = False
        _rew.BackgroundImage = My.Resources.rewind
        ' Visibility is set before SizeMe because SizeMe measures whichever button is visible,
        ' here _rew.
        SizeMe()
        If HideTimer.Enabled Then
            HideTimer.Stop()
        Else
            HideTimer.Enabled = True
        End If
        HideTimer.Start()
        Catch ex As Exception

        End Try
    End Sub
    Sub Play()
        Try

       
        _ff.Visible = True
        _rew.Visible = False
        _ff.BackgroundImage = My.Resources.play
        SizeMe()
        If HideTimer.Enabled Then
            HideTimer.Stop()
        Else
            HideTimer.Enabled = True
        End If
        HideTimer.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnDemandProgressBarTime_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            If Me.Visible Then
                PositionTimer.Enabled = True
                PositionTimer.Start()
            Else
                ' Both timers stop, so no refresh or pending hide runs while the form is off
                ' screen.
                PositionTimer.Stop()
                PositionTimer.Enabled = False
                HideTimer.Stop()
                HideTimer.Enabled = False
            End If
        Catch ex As Exception
            Dim ez As New ErrorLogger
            ez.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName + " V" + Application.ProductVersion)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the player's position and length, and moves the progress bar with it.
    ''' </summary>
    Public Sub SetPosition()
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = HDTV_Screen.TV
        _mytime.Text = tv.Ctlcontrols.currentPositionString
        ' With no media or a zero duration, only the position shows; otherwise the text becomes
        ' position, " / ", duration.
        If tv.currentMedia IsNot Nothing AndAlso tv.currentMedia.duration > 0 Then _mytime.Text &= " / " & tv.currentMedia.durationString
        ' A hidden bar is skipped; its own VisibleChanged handler refreshes it when it appears.
        If OnDemandProgressBar.Visible Then OnDemandProgressBar.SetProgress()
    End Sub

    ''' <summary>
    ''' Fits the form to the time and the one state button showing, and keeps it at the picture's
    ''' bottom right.
    ''' </summary>
    Public Sub SizeMe()
        Dim button As Button = If(_rew.Visible, _rew, _ff)
        ' For example, padding 10, button 30 and text 90 give a client width of 150; the height is
        ' kept.
        Me.ClientSize = New Size(Me.Padding.Horizontal + button.Width + TextRenderer.MeasureText(_mytime.Text, _mytime.Font).Width + 20, Me.ClientSize.Height)
        HDTV_Screen.Place(Me, ContentAlignment.BottomRight)
    End Sub

    ''' <summary>
    ''' Four seconds after the last play, rewind or fast-forward the time, bar and title hide.
    ''' </summary>
    Private Sub HideTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' Stopping on the first tick makes the timer fire once per restart.
        HideTimer.Stop()
        HideTimer.Enabled = False
        ' Hiding this form raises its VisibleChanged, which stops PositionTimer too.
        Me.Hide()
        OnDemandProgressBar.Hide()
        OnDemandProgressBarTitle.Hide()
    End Sub
End Class
