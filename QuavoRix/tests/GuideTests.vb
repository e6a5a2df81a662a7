' Tests of the program guide, its info pop-up and reminders, driven through the remote's
' guide buttons against the webcast stand-in, behind the licence check (the test sets DeviceOk).
Public Class GuideTests
    Implements IClassFixture(Of WebcastFixture), IDisposable

    Private ReadOnly _webcast As WebcastFixture
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    Public Sub New(ByVal webcast As WebcastFixture)
        _webcast = webcast
        TunedScreen(2)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' Presses one of the remote's buttons.
    Private Shared Sub Remote(ByVal handler As String)
        Press(DefaultForm(Of QuavoRix.RemoteControl)(), handler)
    End Sub

    Private Shared Function Guide() As QuavoRix.HDTV_Guide
        Return DefaultForm(Of QuavoRix.HDTV_Guide)()
    End Function

    ' The guide button opens the grid on the tuned channel and the ones after it, each show a
    ' cell in its listing colour, the selection on what is on now, shown on the guide's top part, and
    ' a banner ad from the served GuideAds.
    <Fact>
    Public Sub GuideButton_OpensGridOfLineupChannelsFromNow()
        Remote("GuideButton_Click")

        Assert.True(Guide.Visible)
        Assert.Equal({"2  KTXA 2", "4  KDFW 4", "5  KNBC 5", "7  KABC 7"}, {1, 2, 3, 4}.Select(Function(i) Find(Guide, "ChannelLabel" & i).Text))
        Dim show As DataRow = Guide.SelectedShow()
        Assert.Equal(2, show("channelid"))
        Assert.InRange(Now, CDate(show("starttime")), CDate(show("starttime")).AddMinutes(show("runtime")))
        Assert.StartsWith(show("title"), Find(DefaultForm(Of QuavoRix.HDTV_GuideTop)(), "guidetop_Title").Text)
        Dim other As Label = Find(Guide, "Row2").Controls(0)
        Assert.Equal(Drawing.ColorTranslator.FromHtml(Guide.Guide.ShowColor(other.Tag)).ToArgb, other.BackColor.ToArgb)
        Assert.StartsWith("http://" & _webcast.Host & "/ads/", Find(Guide, "AdBox").Tag)
        Assert.NotNull(Find(Guide, "AdBox").BackgroundImage)
    End Sub

    ' One channel's shows come in a table of their own and the guide's data keeps every show; a
    ' listing that can't be fetched leaves the last one in place.
    <Fact>
    Public Sub Listing_KeepsEveryShow_AndTheLastListingWhenUnreachable()
        Dim listing As New QuavoRix.ProgrammingGuide
        Dim count As Integer = listing.GuideData.Rows.Count
        Dim news As DataTable = listing.ByChannel("100")
        Dim sports As DataTable = listing.ByChannel("101")
        Assert.Equal(count, listing.GuideData.Rows.Count)
        Assert.Equal({"100"}, news.Rows.Cast(Of DataRow).Select(Function(r) r("channelid").ToString).Distinct())
        Assert.Equal(CDate(sports.Rows(0)("starttimestring")), listing.BroadcastDateAndTimeByID(sports.Rows(0)("broadcastid")))

        WebcastFixture.Settings()("WebcastIP") = "127.0.0.1:9"
        Try
            listing.Loaddata()
        Finally
            WebcastFixture.Settings()("WebcastIP") = _webcast.Host
        End Try
        Assert.Equal({count, count}, {listing.GuideData.Rows.Count, listing.GetGuide.Tables(0).Rows.Count})
    End Sub
    ' The remote's arrows move the selection (down a channel, right to the next show, never left
    ' of the current half hour) and its page buttons page four channels, wrapping round the lineup.
    <Fact>
    Public Sub GuideButtons_MoveAndPageThroughGrid()
        Remote("GuideButton_Click")
        Dim first As DataRow = Guide.SelectedShow()
        Remote("GuideLeft")
        Assert.Equal(first("broadcastid"), Guide.SelectedID)
        Remote("GuideDown")
        Dim below As DataRow = Guide.SelectedShow()
        Assert.Equal(4, below("channelid"))
        Assert.StartsWith(below("title"), Find(DefaultForm(Of QuavoRix.HDTV_GuideTop)(), "guidetop_Title").Text)
        Remote("GuideRight")
        Assert.Equal(4, Guide.SelectedShow()("channelid"))
        Assert.Equal(CDate(below("starttime")).AddMinutes(below("runtime")), CDate(Guide.SelectedShow()("starttime")))

        Remote("GuidePageDown")
        Assert.Equal("100  QRX News", Find(Guide, "ChannelLabel1").Text)
        Assert.Equal(101, Guide.SelectedShow()("channelid"))
        Remote("GuidePageUp")
        Remote("GuidePageUp")
        Assert.Equal("103  Cinema One", Find(Guide, "ChannelLabel1").Text)
    End Sub

    ' Down from the last row pages on and selects the next page's first row, up from the
    ' first row pages back and selects the last row; the column stays.
    <Fact>
    Public Sub GuideUpDown_PastPageEdge_SelectsNearestRowOfNextPage()
        Dim cell = Function(r As Integer) Find(Guide, "Row" & r).Controls.Cast(Of Label).Single(Function(c) CInt(c.Tag) = Guide.SelectedID)
        Remote("GuideButton_Click")
        Remote("GuideRight")
        For i As Integer = 1 To 3
            Remote("GuideDown")
        Next
        Dim x As Integer = cell(4).Left
        Remote("GuideDown")
        Assert.Equal("100  QRX News", Find(Guide, "ChannelLabel1").Text)
        Assert.Equal(100, Guide.SelectedShow()("channelid"))
        Assert.InRange(x, cell(1).Left, cell(1).Right - 1)
        x = cell(1).Left
        Remote("GuideUp")
        Assert.Equal("2  KTXA 2", Find(Guide, "ChannelLabel1").Text)
        Assert.Equal(7, Guide.SelectedShow()("channelid"))
        Assert.InRange(x, cell(4).Left, cell(4).Right - 1)
    End Sub

    ' Opens the guide, selects the next show on channel 4 and opens its info with OK.
    Private Function OpenNextShowInfo() As DataRow
        Remote("GuideButton_Click")
        Remote("GuideDown")
        Remote("GuideRight")
        Remote("btn_guide_ok_Click")
        Return Guide.SelectedShow()
    End Function

    ' OK on a show opens its info pop-up with its title, channel, time and description; back
    ' returns to the guide.
    <Fact>
    Public Sub GuideOk_OpensShowInfo_BackReturnsToGuide()
        Dim show As DataRow = OpenNextShowInfo()
        Dim info As QuavoRix.HDTV_GuideInfo = DefaultForm(Of QuavoRix.HDTV_GuideInfo)()

        Assert.True(info.Visible)
        Assert.Equal(show("title"), Find(info, "InfoTitle").Text)
        Assert.Equal("4 KDFW 4", Find(info, "InfoChannel").Text)
        Assert.Contains(CDate(show("starttime")).ToShortTimeString, Find(info, "InfoDescription").Text)
        Assert.EndsWith(show("field1"), Find(info, "InfoDescription").Text)
        Remote("GuideLeft")
        Remote("btn_guide_ok_Click")
        Assert.False(info.Visible)
        Assert.True(Guide.Visible)
    End Sub

    ' A description longer than its space shows more, which unfolds it; less folds it back.
    <Fact>
    Public Sub InfoMoreLess_UnfoldsLongDescription()
        OpenNextShowInfo()
        Dim info As QuavoRix.HDTV_GuideInfo = DefaultForm(Of QuavoRix.HDTV_GuideInfo)()
        Dim folded As Integer = info.Height
        Find(info, "InfoDescription").Text = String.Join(" ", Enumerable.Repeat("A long description.", 60))
        info.Refresh()
        Application.DoEvents()
        Assert.True(Find(info, "btn_more").Visible)

        Press(info, "btn_more_MouseDown", Nothing, Nothing)
        Assert.True(info.Height > folded)
        Assert.True(Find(info, "btn_less").Visible)
        Press(info, "btn_less_MouseDown", Nothing, Nothing)
        Assert.Equal(folded, info.Height)
    End Sub

    ' Watch in a show's info tunes its channel and leaves the guide.
    <Fact>
    Public Sub InfoWatch_TunesShowsChannel()
        OpenNextShowInfo()
        Remote("btn_guide_ok_Click")

        Assert.False(Guide.Visible)
        Assert.Equal("http://" & _webcast.Host & "/media/live/4.ts", CType(Find(DefaultForm(Of QuavoRix.HDTV_Screen)(), "TV"), AxWMPLib.AxWindowsMediaPlayer).URL)
        Assert.Equal(4, WebcastFixture.Settings()("LastChannel"))
    End Sub

    ' Reminder in a future show's info, then SET, keeps a reminder timed for the show's start;
    ' when the timer comes due the reminder box names the show, and TUNE plays its channel.
    <Fact>
    Public Sub SetReminder_ComesUpAtStart_AndTunes()
        Dim show As DataRow = OpenNextShowInfo()
        Remote("GuideRight")
        Remote("btn_guide_ok_Click")
        Assert.True(DefaultForm(Of QuavoRix.SetReminder)().Visible)
        Remote("btn_guide_ok_Click")

        Dim reminders As DataTable = DefaultForm(Of QuavoRix.SetReminder)().Reminders
        Assert.Equal(show("broadcastid"), reminders.Rows(0)("broadcastid"))
        Dim timer As Timer = GetType(QuavoRix.SetReminder).GetProperty("ReminderTimer", Flags).GetValue(DefaultForm(Of QuavoRix.SetReminder)())
        Dim due As Double = (CDate(show("starttime")) - Now).TotalMilliseconds
        Assert.InRange(timer.Interval, due - 5000, due + 1000)
        DefaultForm(Of QuavoRix.HDTV_Screen)().CloseScreens()
        GetType(Timer).GetMethod("OnTick", Flags).Invoke(timer, {EventArgs.Empty})

        Dim box As QuavoRix.ReminderBox = DefaultForm(Of QuavoRix.ReminderBox)()
        Assert.True(box.Visible)
        Assert.StartsWith(show("title") & vbCrLf & CDate(show("starttime")).ToShortTimeString, Find(box, "_reminder_nameFT2").Text)
        Assert.Equal(0, reminders.Rows.Count)
        Remote("btn_guide_ok_Click")
        Assert.False(box.Visible)
        Assert.Equal("http://" & _webcast.Host & "/media/live/4.ts", CType(Find(DefaultForm(Of QuavoRix.HDTV_Screen)(), "TV"), AxWMPLib.AxWindowsMediaPlayer).URL)
    End Sub

    ' CANCEL in the set-reminder box keeps no reminder; in the reminder box SLEEP puts it off by
    ' SleepMinutes and CANCEL drops it.
    <Fact>
    Public Sub ReminderChoices_CancelKeepsNone_SleepPutsOff()
        OpenNextShowInfo()
        Remote("GuideRight")
        Remote("btn_guide_ok_Click")
        Remote("GuideDown")
        Remote("btn_guide_ok_Click")
        Dim setter As QuavoRix.SetReminder = DefaultForm(Of QuavoRix.SetReminder)()
        Assert.False(setter.Visible)
        Assert.Equal(0, setter.Reminders.Rows.Count)

        Dim box As QuavoRix.ReminderBox = DefaultForm(Of QuavoRix.ReminderBox)()
        box.Reminder = Guide.SelectedShow()
        box.Show()
        Remote("GuideDown")
        Remote("btn_guide_ok_Click")
        Assert.InRange(CDate(setter.Reminders.Rows(0)("remindat")), Now.AddMinutes(box.SleepMinutes - 1), Now.AddMinutes(box.SleepMinutes))
        box.Show()
        Remote("GuideDown")
        Remote("GuideDown")
        Remote("btn_guide_ok_Click")
        Assert.False(box.Visible)
        Assert.Equal(1, setter.Reminders.Rows.Count)
    End Sub

    ' Of two reminders due together, the second waits while the box shows the first and
    ' comes up when the box is answered.
    <Fact>
    Public Sub TwoRemindersDueTogether_ComeUpOneAfterTheOther()
        Dim pump = Sub()
                       For i As Integer = 1 To 30
                           Threading.Thread.Sleep(10)
                           Application.DoEvents()
                       Next
                   End Sub
        Remote("GuideButton_Click")
        Dim first As DataRow = Guide.SelectedShow()
        Remote("GuideDown")
        Dim second As DataRow = Guide.SelectedShow()
        Dim setter As QuavoRix.SetReminder = DefaultForm(Of QuavoRix.SetReminder)()
        setter.Remind(first, Now)
        setter.Remind(second, Now)
        DefaultForm(Of QuavoRix.HDTV_Screen)().CloseScreens()
        pump()

        Dim box As QuavoRix.ReminderBox = DefaultForm(Of QuavoRix.ReminderBox)()
        Assert.True(box.Visible)
        Dim shown As Integer = box.Reminder("broadcastid")
        Assert.Equal(1, setter.Reminders.Rows.Count)
        Remote("btn_guide_ok_Click")
        pump()
        Assert.True(box.Visible)
        Assert.Equal({CInt(first("broadcastid")), CInt(second("broadcastid"))}.Single(Function(id) id <> shown), box.Reminder("broadcastid"))
        Assert.Equal(0, setter.Reminders.Rows.Count)
    End Sub
End Class
