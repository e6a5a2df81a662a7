Public Class ReminderBox

#Region " Declaration "

    Public ActiveButton As System.Windows.Forms.Label
    ''' <summary>
    ''' The show whose reminder came up (a row of SetReminder.Reminders' layout).
    ''' </summary>
    Public Reminder As DataRow
    ''' <summary>
    ''' Minutes a sleep puts the reminder off.
    ''' </summary>
    Public SleepMinutes As Integer = 5

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf ReminderBox_VisibleChanged
    End Sub

#Region " Functions "
#Region " Navigasi "

    Public Sub NavDown()

        Try

            If ActiveButton Is Me._cancel Then Exit Sub

            ' Steps in TabIndex order: _reminder 0, _tune 1, _sleep 2, _cancel 3.
            ActiveButton = GetNextControl(ActiveButton, True)
            SetActiveButton()

        Catch ex As Exception

        End Try


    End Sub

    Public Sub NavUp()

        Try
            ' Stopping at _tune keeps the highlight off _reminder, which comes first in tab order.
            If ActiveButton Is Me._tune Then Exit Sub
            ActiveButton = GetNextControl(ActiveButton, False)
            SetActiveButton()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Reminder "

    ''' <summary>
    ''' Names the show, its time and channel, and starts on TUNE, at the main screen's top right.
    ''' Closed, it lets the next due reminder come up.
    ''' </summary>
    Private Sub ReminderBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.Visible Then SetReminder.ArmTimer()
        If Not Me.Visible OrElse Reminder Is Nothing Then Exit Sub
        Dim start As Date = HDTV_Guide.LocalStart(Reminder("starttime"))
        _reminder.Text = Reminder("title").ToString & vbCrLf & start.ToShortTimeString & "  " & Reminder("channelid") & " " & HDTV_Screen.Lineup.ChannelLabel(Reminder("channelid"))
        ActiveButton = _tune
        SetActiveButton()
        Me.TopMost = True
        Me.Location = New Point(HDTV_Screen.Right - Me.Width - 20, HDTV_Screen.Top + 20)
    End Sub

    ''' <summary>
    ''' Takes the highlighted button: TUNE plays the show's channel, SLEEP brings the reminder
    ''' back after SleepMinutes, CANCEL drops it. Each closes the box.
    ''' </summary>
    Public Sub Choose()
        Me.Hide()
        If ActiveButton Is _tune Then
            HDTV_Screen.CloseScreens()
            HDTV_Screen.Tune(Reminder("channelid"))
        ElseIf ActiveButton Is _sleep Then
            SetReminder.Remind(Reminder, Now.AddMinutes(SleepMinutes))
        End If
    End Sub

#End Region

#Region " Set Active Button "

    Public Sub SetActiveButton()

        Try
            Dim ctrl As System.Windows.Forms.Label

            ' Every child is cast to Label; any other control type would throw, and the catch
            ' would end the recolouring.
            For Each ctrl In Me.Controls

                If ctrl IsNot ActiveButton Then
                    ctrl.BackColor = Color.Transparent
                    Continue For
                End If

                ctrl.BackColor = Color.Yellow
            Next

        Catch ex As Exception
        End Try

    End Sub

#End Region

#End Region

End Class
