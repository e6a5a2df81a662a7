' Shows details for one music work in a window: when the window becomes visible, it fetches the
' work's XML from a web service and fills in album art, album name, a parental advisory flag, song
' text and a rotating artist fact. GetMusicInfo loads everything and starts FactTimer. Each tick
' moves to the next entry in _facts, and ClearForm empties everything when loading fails. _facts
' and _factitem are shared by these three routines. A mouse click on the window or any of its
' child controls hides it, and hiding stops the rotation.
Imports System.Xml

Public Class WCMChoice
    ''' <summary>
    ''' Entries are shown in artist_facts in list order, starting with the two fixed labels and
    ''' followed by up to four artist facts. _factitem is the index of the entry on screen.
    ''' </summary>
    Public _facts As New ArrayList
    Public _factitem As Integer

    Public Sub GetMusicInfo(MusicWorkID As Integer)
        Dim dsMusic As New DataSet
        Try
            Dim songinfoxml As String
            ' The URL is the SongInfo setting with the resource token swapped for ServiceHost,
            ' followed by the service path and the ID, so ID 42 ends in
            ' "/xmlservice?MusicWorkID=42".
            songinfoxml = My.Settings.SongInfo.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/xmlservice?MusicWorkID=" & MusicWorkID
            Dim readerSettings As New XmlReaderSettings
            ' With DTDs prohibited and no resolver, the response cannot pull in a DTD or any
            ' external resource while it is read.
            readerSettings.DtdProcessing = DtdProcessing.Prohibit
            readerSettings.XmlResolver = Nothing
            Using reader As XmlReader = XmlReader.Create(songinfoxml, readerSettings)
                dsMusic.ReadXml(reader)
            End Using
            ' Only the first row of the first table is used. No table, no row, or duplicate values
            ' in the first column throw here, and the outer Catch then clears the form.
            dsMusic.Tables(0).Constraints.Add("MusicPK", dsMusic.Tables(0).Columns(0), True)
            Dim dr As DataRow
            dr = dsMusic.Tables(0).Rows(0)
            ' The Boolean result is ignored, so if the art fails to load, the old picture stays
            ' and the rest of the load goes on.
            LoadAlbumart(AlbumArt, dr("AlbumArt"))
            AlbumInfo.Text = dr("album_name")
            If dr("parental_advisory") = True Then
                ParentalAdvisory.Visible = True
            Else
                ParentalAdvisory.Visible = False
            End If
            Dim oSongInfo As New Text.StringBuilder
            oSongInfo.Append("Label: " & dr("label_name") & " ")
            oSongInfo.Append(vbCrLf)
            oSongInfo.Append(dr("song_writer"))
            oSongInfo.Append(vbCrLf)
            oSongInfo.Append(dr("publisher") & " " & dr("copyright_year") & " ")
            oSongInfo.Append(vbCrLf)
            oSongInfo.Append(dr("album_notes"))
            SongInfo.Text = oSongInfo.ToString
            Try
                ' Every load starts the list afresh with ArtistFacts, then FavoritedBy.
                If _facts.Count > 0 Then
                    _facts.Clear()
                End If
                _facts.Add("ArtistFacts")
            Catch ex As Exception

            End Try
            ' The index is reset before any facts are added, so the first entry, "ArtistFacts", is
            ' shown first.
            _factitem = 0
            _facts.Add("FavoritedBy")
            ' One Try covers all four facts, so an exception on one (a column the song info lacks)
            ' skips that fact and every fact after it. A null fact reads as empty and is skipped.
            Try

                If Not Nothing = dr("artist_facts_1").ToString Then
                    _facts.Add(dr("artist_facts_1"))
                End If
                If Not Nothing = dr("artist_facts_2").ToString Then
                    _facts.Add(dr("artist_facts_2"))
                End If
                If Not Nothing = dr("artist_facts_3").ToString Then
                    _facts.Add(dr("artist_facts_3"))
                End If
                If Not Nothing = dr("artist_facts_4").ToString Then
                    _facts.Add(dr("artist_facts_4"))
                End If
            Catch ex As Exception

            End Try
            dr = Nothing
            ' FavoritedBy is added outside any Try, so the list has at least one entry here and
            ' index 0 exists.
            artist_facts.Text = _facts(_factitem)
            FactTimer.Enabled = True
            FactTimer.Start()
        Catch ex As Exception
            ClearForm()
        End Try
    End Sub

    Function LoadAlbumart(ByVal pb As PictureBox, ByVal ImageURL As String) As Boolean
        Dim strImageURL As String = Trim(ImageURL)
        Try
            If Not (strImageURL.ToLower.StartsWith("http://") OrElse strImageURL.ToLower.StartsWith("https://")) Then
                strImageURL = "http://" + strImageURL
            End If
            Dim ms As System.IO.MemoryStream
            Using wc As New System.Net.WebClient
                ' The MemoryStream stays open because Image.FromStream needs its stream for as
                ' long as the image is in use.
                ms = New System.IO.MemoryStream(wc.DownloadData(strImageURL))
            End Using
            ' This sets BackgroundImage, not Image, and gives back the picture it replaces. On
            ' failure the previous picture stays and False is returned.
            Dim previous As System.Drawing.Image = pb.BackgroundImage
            pb.BackgroundImage = System.Drawing.Image.FromStream(ms)
            If previous IsNot Nothing Then previous.Dispose()
            pb.BackgroundImageLayout = ImageLayout.Stretch
            Return True
        Catch ex As Exception
            'Handled by your favorite error tracker
            Dim ErrLogger As New ErrorLogger
            ' Failures are logged together with the product name and version, then reported as
            ' False.
            ErrLogger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
            Return False
        End Try
    End Function

    Private Sub FactTimer_Tick(sender As Object, e As EventArgs) Handles FactTimer.Tick
        Try

            ' If the list is empty, the lookup below throws and the Catch swallows it, so the text
            ' is left as it was.
            _factitem += 1
            ' The rotation goes through every entry, then starts again.
            If _factitem >= _facts.Count Then
                _factitem = 0
            End If
            artist_facts.Text = _facts(_factitem)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The label's text is measured at the label's width minus 10 pixels, with up to 5000 pixels of
    ''' height. The label only ever grows: width 210 measures at 200, and a measured height of 64.4
    ''' against a height of 40 becomes 64.
    ''' </summary>
    Public Sub WrapText(ByVal _label As Label)
        Try
            Dim txtSize As New SizeF(_label.Width - 10, 5000)
            Dim g As Graphics
            ' The Graphics object is tied to the label's window handle and is disposed as soon as
            ' the text has been measured.
            g = Graphics.FromHwnd(_label.Handle)
            Dim siz As SizeF = g.MeasureString(_label.Text, _label.Font, txtSize)
            g.Dispose()
            If _label.Height < siz.Height Then _label.Height = CInt(siz.Height)
        Catch ex As Exception
            'Handled by your favorite error tracker
            Dim ErrLogger As New ErrorLogger
            ErrLogger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.MouseDown, AddressOf WCMChoice_MouseDown
        ' All data loading is driven by visibility, and each MouseDown handler below simply hides
        ' the window.
        AddHandler Me.VisibleChanged, AddressOf WCMChoice_VisibleChanged
        AddHandler TableLayoutPanel1.MouseDown, AddressOf TableLayoutPanel1_MouseDown
        AddHandler AlbumArt.MouseDown, AddressOf AlbumArt_MouseDown
        AddHandler SongInfo.MouseDown, AddressOf SongInfo_MouseDown
        AddHandler AlbumInfo.MouseDown, AddressOf AlbumInfo_MouseDown
        AddHandler artist_facts.MouseDown, AddressOf artist_facts_MouseDown

    End Sub


    ''' <summary>
    ''' Empties the song, album and facts, and stops the facts rotating.
    ''' </summary>
    Public Sub ClearForm()
        ' The timer is stopped first so that no tick rotates text after the list has been emptied.
        FactTimer.Stop()
        _facts.Clear()
        _factitem = 0
        AlbumArt.BackgroundImage = Nothing
        AlbumInfo.Text = ""
        SongInfo.Text = ""
        artist_facts.Text = ""
        ParentalAdvisory.Visible = False
    End Sub

    ''' <summary>
    ''' Each showing loads the song now playing (HDTV_Screen.MusicWorkID); hiding stops the facts.
    ''' </summary>
    Private Sub WCMChoice_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then
            ' Every showing replaces whatever was loaded before; if the load fails, the form is
            ' emptied by ClearForm.
            GetMusicInfo(HDTV_Screen.MusicWorkID)
        Else
            FactTimer.Stop()
        End If
    End Sub

    Private Sub WCMChoice_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Hiding raises VisibleChanged, which stops FactTimer.
        Me.Hide()
    End Sub

    Private Sub TableLayoutPanel1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub AlbumArt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub SongInfo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub AlbumInfo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub artist_facts_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
