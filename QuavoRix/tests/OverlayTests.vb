' Tests of the live TV screen's player events and of the screens the lineup picks for a channel, on
' the forms the program opens (My.Forms), behind the licence check the test itself passes.
Public Class OverlayTests
    Implements IClassFixture(Of WebcastFixture), IDisposable

    Public Sub New(ByVal webcast As WebcastFixture)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' Buffering shows the loading screen, or on a channel the lineup marks slow the be-patient
    ' notice, until it ends; the media change names the channel; a double click goes full screen
    ' with its notice.
    <Fact>
    Public Sub PlayerEvents_LoadingScreensTitleAndFullScreen()
        Dim screen = TunedScreen(102)
        Press(screen, "TV_Buffering", screen, New AxWMPLib._WMPOCXEvents_BufferingEvent(True))
        Assert.True(DefaultForm(Of QuavoRix.BePatient)().Visible)
        Assert.False(DefaultForm(Of QuavoRix.LoadingScreen)().Visible)
        Press(screen, "TV_Buffering", screen, New AxWMPLib._WMPOCXEvents_BufferingEvent(False))
        Assert.False(DefaultForm(Of QuavoRix.BePatient)().Visible)
        Assert.Equal("Classic Movies", screen.Text)

        screen.Tune(100)
        Press(screen, "TV_Buffering", screen, New AxWMPLib._WMPOCXEvents_BufferingEvent(True))
        Assert.True(DefaultForm(Of QuavoRix.LoadingScreen)().Visible)
        Press(screen, "TV_DoubleClickEvent", screen, New AxWMPLib._WMPOCXEvents_DoubleClickEvent(1, 0, 0, 0))
        Assert.Equal(FormWindowState.Maximized, screen.WindowState)
        Assert.True(DefaultForm(Of QuavoRix.ExitFullScreen)().Visible)
        screen.WindowState = FormWindowState.Normal
    End Sub

    ' Each channel brings the screens its lineup entry names and hides the last channel's:
    ' pay-per-view and locked channels show their notice and stay silent, widescreen bars take their
    ' fraction of the picture, a splash shows the channel's label.
    <Fact>
    Public Sub Tune_ShowsTheScreensTheLineupPicks()
        Dim screen = TunedScreen(300)
        Assert.True(DefaultForm(Of QuavoRix.PPVUNAX)().Visible)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Player(screen).playState)
        screen.Tune(103)
        Assert.False(DefaultForm(Of QuavoRix.PPVUNAX)().Visible)
        Assert.True(DefaultForm(Of QuavoRix.ParentalChannelLockOff)().Visible)
        Assert.DoesNotContain("/300.ts", Player(screen).URL)
        Assert.DoesNotContain("/103.ts", Player(screen).URL)

        screen.Tune(101)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Player(screen).playState)
        Assert.False(DefaultForm(Of QuavoRix.ParentalChannelLockOff)().Visible)
        Assert.Equal(CInt(Player(screen).Height * 0.12), DefaultForm(Of QuavoRix.WSBar_top)().Height)
        Assert.True(DefaultForm(Of QuavoRix.WSBar_Bottom)().Visible)

        screen.Tune(100)
        Assert.False(DefaultForm(Of QuavoRix.WSBar_top)().Visible)
        Assert.Equal("QRX News", DefaultForm(Of QuavoRix.ChannelSplash)().Text)
        Assert.Equal("100", Find(DefaultForm(Of QuavoRix.DisplayChannel)(), "Channel").Text)
    End Sub

    ' On the music channel the stream names the song; its screen shows album and label from the
    ' song info, then rotates the artist facts (after the ArtistFacts and FavoritedBy entries).
    <Fact>
    Public Sub MusicChannel_ShowsSongTheStreamNames()
        Dim screen = TunedScreen(200)
        Dim music = DefaultForm(Of QuavoRix.WCMChoice)()
        Dim song As New Data.DataSet
        song.ReadXml(WebcastFixture.Settings()("SongInfo").Replace("*webcast*", WebcastFixture.Settings()("ServiceHost")) & "/xmlservice?MusicWorkID=" & screen.MusicWorkID)
        Assert.True(music.Visible)
        Assert.Equal(song.Tables(0).Rows(0)("album_name"), Find(music, "AlbumInfo").Text)
        Assert.StartsWith("Label: " & song.Tables(0).Rows(0)("label_name"), Find(music, "SongInfo").Text)
        Press(music, "FactTimer_Tick")
        Press(music, "FactTimer_Tick")
        Assert.Equal(song.Tables(0).Rows(0)("artist_facts_1"), Find(music, "artist_facts").Text)
    End Sub

    ' The courtesy channel plays its preview on the ad screen under the courtesy badge; a clip
    ' that would run past the show's end switches to the end credits; Escape leaves the ad screen.
    <Fact>
    Public Sub CourtesyChannel_AdScreenEndCreditsAndEscape()
        Dim screen = TunedScreen(400)
        Dim ad = DefaultForm(Of QuavoRix.HDTV_AdScreen)()
        Dim reel As AxWMPLib.AxWindowsMediaPlayer = Find(ad, "HDTV_WMP")
        Assert.True(DefaultForm(Of QuavoRix.CourtesyChannel)().Visible)
        Assert.EndsWith("/media/live/400.ts", reel.URL)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Player(screen).playState)

        ad._end = Now.AddMinutes(-1)
        reel.URL = reel.URL
        Assert.EndsWith("End_Credits_2.m2v", reel.URL)
        Press(ad, "HDTV_AdScreen_KeyDown", ad, New KeyEventArgs(Keys.Escape))
        Assert.False(ad.Visible)
    End Sub
End Class
