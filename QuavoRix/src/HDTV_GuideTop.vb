''' <summary>
''' Shows the guide's selected show across the upper part of the main screen, with a clock label
''' that a timer updates only while the panel is visible. Each time the panel becomes visible it is
''' resized over HDTV_Screen, refilled from HDTV_Guide's selected row and the clock restarts; hiding
''' or closing stops the timer. A press on the panel or its text labels opens HDTV_GuideInfo.
''' </summary>
Public Class HDTV_GuideTop

    Public Sub New()
        InitializeComponent()
        ' VisibleChanged is wired here rather than by Handles; it is the path that re-sizes and
        ' refills the panel every time it reappears.
        AddHandler Me.VisibleChanged, AddressOf HDTV_GuideTop_VisibleChanged
        AddHandler Me.MouseDown, AddressOf HDTV_GuideTop_MouseDown
        AddHandler guidetop_channel.MouseDown, AddressOf guidetop_channel_MouseDown
        AddHandler guidetop_showtime.MouseDown, AddressOf guidetop_showtime_MouseDown
        AddHandler guidetop_Title.MouseDown, AddressOf guidetop_Title_MouseDown
        AddHandler guidetop_description.MouseDown, AddressOf guidetop_description_MouseDown
    End Sub

    Private Sub HDTV_GuideTop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer on close keeps Tick from writing to a label on a closing form.
        UpdateTimer.Stop()
        UpdateTimer.Enabled = False
    End Sub

    Private Sub HDTV_GuideTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SizeControls()
    End Sub

    Private Sub HDTV_GuideTop_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub HDTV_GuideTop_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The clock is set at once because the first Tick only arrives after a full interval.
        guidetop_time.Text = Now.ToShortTimeString

        UpdateTimer.Enabled = True
        UpdateTimer.Start()

    End Sub

    Private Sub UpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick

        guidetop_time.Text = Now.ToShortTimeString

    End Sub

    ''' <summary>
    ''' Takes the upper part of the main screen, over HDTV_Guide's grid, and fits the fonts to it.
    ''' </summary>
    Public Sub SizeControls()
        Try
            ' Bounds of a form are in screen coordinates, so HDTV_Screen's client area is
            ' converted before use.
            Dim area As Rectangle = HDTV_Screen.RectangleToScreen(HDTV_Screen.ClientRectangle)
            ' Height is 40% of the screen area, e.g. 1080 gives 432.
            Me.Bounds = New Rectangle(area.Left, area.Top, area.Width, CInt(area.Height * 0.4))
            ' Base font is height/24 with a floor of 8, e.g. 432/24 = 18 with a 25.2 title; a
            ' 150-pixel panel gives 6.25, raised to 8.
            Dim size As Single = Math.Max(8, CSng(Me.Height / 24))
            guidetop_Title.Font = New Font(guidetop_Title.Font.FontFamily, size * 1.4!, FontStyle.Bold)
            For Each l As Label In {guidetop_channel, guidetop_showtime, guidetop_description, guidetop_time}
                l.Font = New Font(l.Font.FontFamily, size, FontStyle.Bold)
            Next
        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, System.Windows.Forms.Application.ProductName & " ~ " & System.Windows.Forms.Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the guide's selected show: channel, day and time, title (and episode), description,
    ''' and the clock when a reminder is set on it.
    ''' </summary>
    Public Sub ShowSelected()
        ' With no selected row the labels keep whatever they last showed.
        Dim show As DataRow = HDTV_Guide.SelectedShow()
        If show Is Nothing Then Exit Sub
        Dim start As Date = HDTV_Guide.LocalStart(show("starttime"))
        guidetop_channel.Text = show("channelid") & vbCrLf & HDTV_Screen.Lineup.ChannelLabel(show("channelid"))
        ' End time is start plus runtime minutes, e.g. Friday 20:00 with runtime 90 shows "Friday
        ' 20:00 - 21:30".
        guidetop_showtime.Text = start.ToString("dddd") & "  " & start.ToShortTimeString & " - " & start.AddMinutes(show("runtime")).ToShortTimeString
        guidetop_Title.Text = show("title").ToString
        ' The episode title is appended only when non-empty, giving "Title - Episode".
        If show("episodetitle").ToString <> "" Then guidetop_Title.Text &= " - " & show("episodetitle").ToString
        guidetop_description.Text = show("field1").ToString
        guidetop_rating.Visible = show("rating").ToString <> ""
        ' The Count test skips the Select on an empty reminders table; the filter text is built
        ' from the show's broadcastid value as written.
        ReminderIcon.Visible = SetReminder.Reminders.Rows.Count > 0 AndAlso SetReminder.Reminders.Select("broadcastid = " & show("broadcastid")).Length > 0
    End Sub

    Private Sub HDTV_GuideTop_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Visible Then
            ' Sizing runs before filling, so fonts match the current screen before text is set.
            SizeControls()
            ShowSelected()
            guidetop_time.Text = Now.ToShortTimeString
            UpdateTimer.Start()
        Else
            ' The clock stops while hidden; the next VisibleChanged restarts it.
            UpdateTimer.Stop()
            UpdateTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A press on the selected show's details opens its info pop-up.
    ''' </summary>
    Private Sub HDTV_GuideTop_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Each label has the same handler because a press on a label does not raise the form's
        ' MouseDown.
        HDTV_GuideInfo.Show()
    End Sub

    Private Sub guidetop_channel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_GuideInfo.Show()
    End Sub

    Private Sub guidetop_showtime_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_GuideInfo.Show()
    End Sub

    Private Sub guidetop_Title_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_GuideInfo.Show()
    End Sub

    Private Sub guidetop_description_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_GuideInfo.Show()
    End Sub

    Public Sub WrapText(ByVal _label As Label)
        Try

            Dim stringSize As SizeF
            Dim g As Graphics
            ' Width leaves a 10-pixel margin and 5000 leaves height practically unbounded, so the
            ' measurement wraps only at width.
            Dim sizeConstraint As New SizeF(_label.Width - 10, 5000)

            g = Graphics.FromHwnd(_label.Handle)
            stringSize = g.MeasureString(Me.Text, _label.Font, sizeConstraint)
            g.Dispose()

            ' Height only grows, never shrinks back.
            If _label.Height < stringSize.Height Then _label.Height = stringSize.Height

        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, System.Windows.Forms.Application.ProductName & " ~ " & System.Windows.Forms.Application.ProductVersion)
        End Try

    End Sub

    Private Sub guidetop_description_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles guidetop_description.Paint
        ' The height check runs on each repaint, e.g. after SizeControls changes the font.
        WrapText(guidetop_description)
    End Sub


End Class
