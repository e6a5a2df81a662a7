' A timed banner showing the current channel and the show now airing. Each time it becomes visible
' it clears its labels, fills them from the last saved channel and the guide, fits the description
' font, and restarts the timer. The timer's tick hides the banner, and hiding stops the timer, so
' each showing gets a fresh countdown. A click on the form or any of its labels also hides it. A
' resize refits the description text.
Imports System.Windows.Forms

Partial Public Class HDTV_Guide_Short
    Public Sub New()
        InitializeComponent()
        ' Clicks on a child control do not reach the form's own MouseDown, so each label and the
        ' panel get their own handler, and every one of them just hides the banner.
        AddHandler MouseDown, AddressOf HDTV_Guide_Short_MouseDown
        AddHandler TitlePanel.MouseDown, AddressOf TitlePanel_MouseDown
        AddHandler _title.MouseDown, AddressOf _title_MouseDown
        AddHandler _channel.MouseDown, AddressOf _channel_MouseDown
        AddHandler _Description.MouseDown, AddressOf _Description_MouseDown
    End Sub
    Private Sub GuideTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuideTimer.Tick
        Hide()
    End Sub
    Private Sub HDTV_Guide_Short_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.SizeChanged
        SizeText()
    End Sub
    Private Sub HDTV_Guide_Short_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.VisibleChanged
        Try
            If Visible Then
                GuideTimer.Enabled = True
                GuideTimer.Start()
                ' The labels are cleared before filling, so if GetMediaInfo throws partway, no
                ' text from the previous channel stays on screen. The error is logged instead of
                ' being raised.
                _title.Text = Nothing
                _Description.Text = Nothing
                _channel.Text = Nothing
                GetMediaInfo()
            Else
                GuideTimer.Enabled = False
                GuideTimer.Stop()
            End If
        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " Ver " & Application.ProductVersion)
        End Try
    End Sub
    Private Sub _channel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _channel.Paint
        Try
            Dim mySize As SizeF = e.Graphics.MeasureString(_channel.Text, _channel.Font)
            ' The label is made half again as wide as its measured text, so 80 pixels of text
            ' gives a width of 120. Any error here is ignored.
            _channel.Width = CInt(mySize.Width * 1.5)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the banner for the tuned channel: the show on now from the guide (title, episode, times
    ''' and description), or the lineup's label and description when the guide has none.
    ''' </summary>
    Public Sub GetMediaInfo()
        Dim ch As Integer = My.Settings.LastChannel
        _channel.Text = ch & "  " & HDTV_Screen.Lineup.ChannelLabel(ch)
        Dim show As DataRow = HDTV_Screen.CurrentShow(ch)
        If show Is Nothing Then
            _title.Text = HDTV_Screen.Lineup.ChannelLabel(ch)
            _Description.Text = HDTV_Screen.Lineup.ChannelDescription(ch)
        Else
            ' A show starting at 8:00 PM with a runtime of 90 gives "8:00 PM - 9:30 PM", then the
            ' rating, then field1 on the next line.
            Dim start As Date = CDate(show("starttimestring"))
            _title.Text = show("title").ToString
            ' The episode title is appended only when it is not empty.
            If show("episodetitle").ToString <> "" Then _title.Text &= " - " & show("episodetitle").ToString
            _Description.Text = start.ToShortTimeString & " - " & start.AddMinutes(CInt(show("runtime"))).ToShortTimeString & "   " & show("rating").ToString & vbCrLf & show("field1").ToString
        End If
        SizeText()
    End Sub

    ''' <summary>
    ''' Shrinks the description's font, down to 6 points, until its text fits the label.
    ''' </summary>
    Public Sub SizeText()
        Try
            ' The loop tries sizes 10, 9, 8 and 7, and stops at the first that fits the label's
            ' height inside its padding. If none fits, it ends at 6 without measuring, so 6 is
            ' used whether or not the text fits.
            Dim size As Single = 10
            Using g As Graphics = _Description.CreateGraphics
                Do While size > 6
                    Using f As New Font(_Description.Font.FontFamily, size, _Description.Font.Style)
                        If g.MeasureString(_Description.Text, f, _Description.ClientSize.Width - _Description.Padding.Horizontal).Height <= _Description.ClientSize.Height - _Description.Padding.Vertical Then Exit Do
                    End Using
                    size -= 1
                Loop
            End Using
            _Description.Font = New Font(_Description.Font.FontFamily, size, _Description.Font.Style)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HDTV_Guide_Short_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Hide()
    End Sub

    Private Sub TitlePanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Hide()
    End Sub

    Private Sub _title_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Hide()
    End Sub

    Private Sub _channel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Hide()
    End Sub

    Private Sub _Description_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Hide()
    End Sub
End Class
