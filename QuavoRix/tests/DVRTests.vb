' Tests of QuavoRix's DVR: recording from the remote, the DVR screens (HDTV_DVR, HDTV_DVR_GO) over the
' webcast stand-in's DVR interface, and the local DVR database (DVRService and the DS001DataSet table
' adapter on the SQL CE stand-in, a SQLite file beside the program). Each test records under its own
' account, so the recordings the stand-in keeps don't mix.
Public Class DVRTests
    Implements IClassFixture(Of WebcastFixture), IDisposable

    Private ReadOnly _webcast As WebcastFixture

    Public Sub New(ByVal webcast As WebcastFixture)
        _webcast = webcast
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' The DVR list under a new account holding the first show of each of the first channels of the guide
    ' (recorded through the DVR interface), not yet shown.
    Private Function Recorded(ByVal account As String, ByVal channels As Integer) As QuavoRix.HDTV_DVR
        WebcastFixture.Settings()("Account") = account
        Dim dvr As QuavoRix.HDTV_DVR = DefaultForm(Of QuavoRix.HDTV_DVR)()
        Dim guide As New Data.DataSet
        guide.ReadXml("http://" & _webcast.Host & "/schemas_local/guide.aspx")
        For Each show As Data.DataRow In guide.Tables(0).Rows.Cast(Of Data.DataRow).GroupBy(Function(r) r("channelid")).Take(channels).Select(Function(g) g.First())
            Assert.True(dvr.DVRS.Record(show("broadcastid")))
        Next
        Return dvr
    End Function

    Private Shared Function Row(ByVal dvr As QuavoRix.HDTV_DVR, ByVal n As Integer) As Label
        Return Find(dvr, "Row" & n)
    End Function

    ' The remote's record button records the show airing on the tuned channel, once, and only
    ' behind the licence check; deleting by broadcast drops the recording.
    <Fact>
    Public Sub Record_FromRemote_RecordsShowOnTunedChannel()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("rec", 0)
        Dim screen As QuavoRix.HDTV_Screen = DefaultForm(Of QuavoRix.HDTV_Screen)()
        screen.LoadLineup()
        WebcastFixture.Settings()("LastChannel") = 2
        screen.Record()
        Assert.Equal(0, dvr.DVRS.GetRecordindgs("date").Tables(0).Rows.Count)

        WebcastFixture.Settings()("DeviceOk") = True
        screen.Tune(2)
        screen.Record()
        screen.Record()
        screen.Tune(4)
        screen.Record()

        Dim shows As Data.DataTable = dvr.DVRS.GetRecordindgs("channel").Tables(0)
        Assert.Equal({2, 4}, shows.Rows.Cast(Of Data.DataRow).Select(Function(r) CInt(r("channelid"))))
        Assert.True(dvr.DVRS.CheckForRecording(shows.Rows(1)("broadcastid")))
        Assert.True(shows.Rows(0)("starttime") <= Now)

        Assert.Equal("True", dvr.DVRS.DeleteByBroadcast(shows.Rows(1)("broadcastid")))
        Assert.False(dvr.DVRS.CheckForRecording(shows.Rows(1)("broadcastid")))
    End Sub

    ' Shown, the DVR list fills its rows with the recordings in title order: title, Tag
    ' \broadcastid\mediaid\url, dvr id as TabIndex and the clock image; the first row is highlighted.
    <Fact>
    Public Sub HDTV_DVR_Shown_ListsRecordings()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("list", 2)
        dvr.Show()
        Dim show As Data.DataRow = dvr._recordings.Tables(0).Rows(0)

        Assert.StartsWith(show("title"), Row(dvr, 1).Text)
        Assert.True(String.Compare(Row(dvr, 1).Text, Row(dvr, 2).Text, True) <= 0)
        Assert.Equal("\" & show("broadcastid") & "\" & show("mediaid") & "\" & show("url"), Row(dvr, 1).Tag)
        Assert.Equal(show("id"), Row(dvr, 1).TabIndex)
        Assert.NotNull(Row(dvr, 1).Image)
        Assert.Same(Row(dvr, 1), dvr.DVRSctl)
        Assert.Equal("", Row(dvr, 3).Text)
    End Sub

    ' Sort steps through title, channel and date (wrapping at both ends) and lists again.
    <Fact>
    Public Sub Sort_StepsThroughOrders()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("sort", 2)
        dvr.Show()
        Dim first As String = Row(dvr, 1).Text
        dvr.Sort("up")
        Assert.Equal("Sort Order: (Channel)", Find(dvr, "DVR_Sort").Text)
        Assert.Equal("2", Row(dvr, 1).AccessibleDefaultActionDescription)
        Assert.Equal("4", Row(dvr, 2).AccessibleDefaultActionDescription)
        dvr.Sort("down")
        dvr.Sort("down")
        Assert.Equal("Sort Order: (Date)", Find(dvr, "DVR_Sort").Text)
        dvr.Sort("up")
        Assert.Equal("Sort Order: (Title)", Find(dvr, "DVR_Sort").Text)
        Assert.Equal(first, Row(dvr, 1).Text)
    End Sub

    ' Moving down past Row6 turns to the next page, moving up from its Row1 back to the last row of
    ' the page before; the first show's row and the last show's row stop the highlight; the row left
    ' (Row1 going down, the last show's going up) is no longer highlighted.
    <Fact>
    Public Sub NavDownUp_PagesAtTheRowsEnds()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("pages", 8)
        dvr.Show()
        dvr.NavUp()
        Assert.Equal("Row1", dvr.DVRSctl.Name)
        For i As Integer = 1 To 6
            dvr.NavDown()
            If i = 1 Then Assert.Equal({Drawing.Color.White, Drawing.Color.Black}, {Row(dvr, 1).ForeColor, Row(dvr, 2).ForeColor})
        Next
        Assert.Equal(2, dvr._showpage)
        Assert.Equal("Row1", dvr.DVRSctl.Name)
        Assert.Equal("", Row(dvr, 3).Text)
        Assert.True(Find(dvr, "btn_less").Visible)
        dvr.NavDown()
        dvr.NavDown()
        Assert.Equal("Row2", dvr.DVRSctl.Name)
        dvr.NavUp()
        Assert.Equal({Drawing.Color.Black, Drawing.Color.White}, {Row(dvr, 1).ForeColor, Row(dvr, 2).ForeColor})
        dvr.NavUp()
        Assert.Equal(1, dvr._showpage)
        Assert.Equal("Row6", dvr.DVRSctl.Name)
    End Sub

    ' A chosen recording plays on the main screen from the DVR interface's broadcast address
    ' (BuildURL over TargetHost and the antenna's address), behind the licence check; back on the list
    ' its position is kept.
    <Fact>
    Public Sub PlayShow_PlaysRecordingAndKeepsPosition()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("play", 1)
        Using splash As New QuavoRix.WMCTVHD_Splash
            splash.GetAntenna()
        End Using
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = Find(DefaultForm(Of QuavoRix.HDTV_Screen)(), "TV")
        dvr.Show()
        dvr.SelectShow()
        Dim go As QuavoRix.HDTV_DVR_GO = DefaultForm(Of QuavoRix.HDTV_DVR_GO)()
        Assert.True(go.Visible)
        Assert.StartsWith(dvr.SelectedShow()("title"), Find(go, "_description").Text)
        Assert.False(dvr.PlayShow())

        WebcastFixture.Settings()("DeviceOk") = True
        Assert.True(dvr.PlayShow())
        Dim show As Data.DataRow = dvr._recordings.Tables(0).Rows(0)
        Assert.Equal("mms://" & _webcast.Host & "//tsbroadcast/" & WebcastFixture.Settings()("DeviceID") & "/" & show("id") & ".ts", tv.URL)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, tv.playState)
        Assert.Equal(show("duration"), CInt(tv.currentMedia.duration))
        Assert.False(go.Visible)
        Assert.Equal(Row(dvr, 1).Text, Find(DefaultForm(Of QuavoRix.OnDemandProgressBarTitle)(), "_title").Text)
        Assert.True(DefaultForm(Of QuavoRix.OnDemandProgressBarTime)().Visible)

        tv.Ctlcontrols.currentPosition = 600
        DefaultForm(Of QuavoRix.HDTV_Screen)().CloseScreens()
        dvr.Show()
        Assert.InRange(CInt(dvr.SelectedShow()("position")), 600, 610)
    End Sub

    ' While the DVR list is up, the remote's guide arrows move and sort it, OK opens the show's menu
    ' and play plays the show.
    <Fact>
    Public Sub Remote_DrivesDVRList()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("remote", 2)
        Dim remote As QuavoRix.RemoteControl = DefaultForm(Of QuavoRix.RemoteControl)()
        Press(remote, "btn_dvr_Click")
        Press(remote, "DVRNav", Find(remote, "btn_guide_down"), EventArgs.Empty)
        Assert.Equal("Row2", dvr.DVRSctl.Name)
        Press(remote, "DVRNav", Find(remote, "btn_guide_right"), EventArgs.Empty)
        Assert.Equal("Sort Order: (Channel)", Find(dvr, "DVR_Sort").Text)

        Press(remote, "btn_guide_ok_Click")
        Assert.True(DefaultForm(Of QuavoRix.HDTV_DVR_GO)().Visible)
        WebcastFixture.Settings()("DeviceOk") = True
        Press(remote, "btn_play_Click")
        Assert.EndsWith("/" & dvr.SelectedShow()("id") & ".ts", Player(DefaultForm(Of QuavoRix.HDTV_Screen)()).URL)
    End Sub

    ' Deleting the chosen recording lists the others again.
    <Fact>
    Public Sub DeleteShow_RemovesRecording()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("delete", 2)
        dvr.Show()
        Dim other As String = Row(dvr, 2).Text
        Assert.True(dvr.DeleteShow())
        Assert.Equal(other, Row(dvr, 1).Text)
        Assert.Equal("", Row(dvr, 2).Text)
        Assert.Equal(1, dvr.DVRS.GetRecordindgs("title").Tables(0).Rows.Count)
    End Sub

    ' The space used is the recordings' size over the room of the DVR disks the settings name
    ' (20 GB kept free, +60 for DVR80), shown as a percentage with the disks on the storage line.
    <Fact>
    Public Sub SpaceUsed_ShowsPercentOfDisks()
        Dim dvr As QuavoRix.HDTV_DVR = Recorded("space", 2)
        Dim gb As Decimal
        WebcastFixture.Settings()("DVR80") = True
        Try
            dvr.Show()
            gb = dvr._recordings.Tables(0).Rows.Cast(Of Data.DataRow).Sum(Function(r) CDec(r("sizegb")))
            Assert.Equal(gb, dvr.SpaceUsed())
            Assert.Equal(gb / 80, dvr.PercentUsed())
            Find(dvr, "DVR_Space").Refresh()
            Find(dvr, "DiskArray").Refresh()
            Assert.Equal("Space Used: " & Math.Round(gb / 80 * 100, 1) & "% ", Find(dvr, "DVR_Space").Text)
            Assert.Equal("  Used MB  1 x 500 Blu-ray DVR  None  None", Find(dvr, "DiskArray").Text)
        Finally
            WebcastFixture.Settings()("DVR80") = False
        End Try
    End Sub

    ' A recording added to the dvr table is found by its id and broadcast time, and is gone once deleted.
    <Fact>
    Public Sub DVRService_AddCheckDelete_OnDatabaseFile()
        Dim dvr As New QuavoRix.DVRService
        Dim aired As Date = #12/15/2026 8:00:00 PM#
        dvr.Add(501, 7, "C:\DVR\1\501.ts", "", "Evening News", 1800, "TV-G", "2026", "", "", "", "", "", True, False, False, False, "", True, "News", aired, "The day's news", "", "4", aired, 1024)

        Assert.True(dvr.CheckForRecording(501, aired))
        Assert.False(dvr.CheckForRecording(501, aired.AddDays(1)))
        dvr.Delete("501", aired)
        Assert.False(dvr.CheckForRecording(501, aired))
    End Sub

    ' The table adapter fills, inserts, updates and deletes rows of its table in the same database.
    <Fact>
    Public Sub TableAdapter_FillInsertUpdateDelete()
        Dim schema As New QuavoRix.DVRService
        Dim adapter As New QuavoRix.DS001DataSetTableAdapters.bratatia_lansanix_dvrTableAdapter
        Dim data As New QuavoRix.DS001DataSet
        Dim cams As Data.DataTable = data.bratatia_lansanix_dvr
        adapter.Fill(cams)
        Dim before As Integer = cams.Rows.Count

        Dim row As Data.DataRow = cams.NewRow()
        row("Cam_Name") = "Front door"
        row("Cam_view") = True
        cams.Rows.Add(row)
        Assert.Equal(1, adapter.Update(data))
        adapter.Fill(cams)
        Assert.Equal(before + 1, cams.Rows.Count)
        Dim key As Integer = cams.Select("Cam_Name = 'Front door'")(0)("Key_cam")

        Assert.Equal(1, adapter.Update(Nothing, Nothing, Nothing, "Back door", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, key))
        adapter.Fill(cams)
        row = cams.Select("Key_cam = " & key)(0)
        Assert.Equal("Back door", row("Cam_Name"))
        Assert.False(row("Cam_view"))

        row.Delete()
        Assert.Equal(1, adapter.Update(row))
        Assert.Equal(before, adapter.GetData().Rows.Count)
    End Sub

End Class
