Public Class SetReminder

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf SetReminder_MouseDown
        AddHandler Me.VisibleChanged, AddressOf SetReminder_VisibleChanged
    End Sub

    Private Sub SetReminder_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        SizeReminder()
    End Sub

    ''' <summary>
    ''' The reminders set: copies of the shows' listing rows, each with the time it comes up
    ''' (remindat: the show's start, or the end of a sleep).
    ''' </summary>
    Public Reminders As New DataTable
    Private WithEvents ReminderTimer As New Timer

    ''' <summary>
    ''' The two choices share the height; the text is sized to it.
    ''' </summary>
    Sub SizeReminder()
        Try
            Dim height As Integer = (Me.ClientSize.Height - Me.Padding.Vertical) \ 2
            If height < 10 Then Exit Sub
            For Each l As Label In {_set, _cancel}
                l.Height = height
                l.Font = New Font(l.Font.FontFamily, CSng(height * 0.35), FontStyle.Bold, GraphicsUnit.Pixel)
            Next
        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Each showing starts on SET, centred over the guide's info pop-up.
    ''' </summary>
    Private Sub SetReminder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Visible Then
            _set.Tag = "True"
            _cancel.Tag = "False"
            Highlight()
            Dim over As Rectangle = HDTV_GuideInfo.Bounds
            Me.Location = New Point(over.Left + (over.Width - Me.Width) \ 2, over.Top + (over.Height - Me.Height) \ 2)
            Me.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' A press takes the highlighted choice.
    ''' </summary>
    Private Sub SetReminder_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose()
    End Sub

    ''' <summary>
    ''' Moves the highlight between SET and CANCEL.
    ''' </summary>
    Public Sub Toggle()
        _cancel.Tag = _set.Tag
        _set.Tag = (Not CBool(_set.Tag)).ToString
        Highlight()
    End Sub

    ''' <summary>
    ''' SET keeps a reminder for the guide's selected show at its start; either choice closes the box.
    ''' </summary>
    Public Sub Choose()
        If _set.Tag = True Then Remind(HDTV_Guide.SelectedShow(), HDTV_Guide.LocalStart(HDTV_Guide.SelectedShow()("starttime")))
        Me.Hide()
        If HDTV_GuideTop.Visible Then HDTV_GuideTop.ShowSelected()
    End Sub

    ''' <summary>
    ''' Keeps a show's reminder to come up at _at (one per show) and sets the timer for the first due.
    ''' </summary>
    Public Sub Remind(ByVal _show As DataRow, ByVal _at As Date)
        If Reminders.Columns.Count = 0 Then
            Reminders = _show.Table.Clone
            Reminders.Columns.Add("remindat", GetType(Date))
        End If
        For Each old As DataRow In Reminders.Select("broadcastid = " & _show("broadcastid"))
            Reminders.Rows.Remove(old)
        Next
        Reminders.ImportRow(_show)
        Reminders.Rows(Reminders.Rows.Count - 1)("remindat") = _at
        ArmTimer()
    End Sub

    Public Sub ArmTimer()
        ReminderTimer.Stop()
        If Reminders.Rows.Count = 0 Then Exit Sub
        Dim due As Date = Reminders.Select("", "remindat ASC")(0)("remindat")
        ReminderTimer.Interval = CInt(Math.Max(1, Math.Min(Integer.MaxValue, (due - Now).TotalMilliseconds)))
        ReminderTimer.Start()
    End Sub

    ''' <summary>
    ''' The first reminder is due: it leaves the list and comes up in ReminderBox. While the box shows
    ''' another it waits; the box sets the timer again when it closes.
    ''' </summary>
    Private Sub ReminderTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ReminderTimer.Tick
        ReminderTimer.Stop()
        If ReminderBox.Visible Then Exit Sub
        Dim due As DataRow = Reminders.Select("", "remindat ASC")(0)
        Dim one As DataTable = Reminders.Clone
        one.ImportRow(due)
        Reminders.Rows.Remove(due)
        ReminderBox.Reminder = one.Rows(0)
        ReminderBox.Show()
    End Sub

    'Highlights the label for the chosen selection
    Sub Highlight()
        Try


            ' Tag is the string "True" or "False". Comparing it with True converts it to Boolean,
            ' so a True tag highlights SET and any other value highlights CANCEL.
            If _set.Tag = True Then
                _set.BackColor = Color.Yellow
                _cancel.BackColor = Color.Gainsboro
            Else
                _set.BackColor = Color.Gainsboro
                _cancel.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            ' A Tag that cannot convert to Boolean ends up here and is logged, and both colours
            ' stay as they were.
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub
End Class
