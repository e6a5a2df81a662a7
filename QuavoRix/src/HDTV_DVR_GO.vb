' A menu for one recorded show, reached from the DVR list. Each time it becomes visible it reads
' the row selected in HDTV_DVR and fills in the text, the channel logo or a fallback poster, the
' watched progress and the storage line, then marks Play. A press on one of the four button labels
' marks that label through Highlight and then, for Play, Delete and DVR Main Menu, hands the
' action to HDTV_DVR. A press on any other wired control only brings RemoteControl to the front.
Partial Public Class HDTV_DVR_GO

    Public Sub New()
        InitializeComponent()
        ' VisibleChanged fires when the form hides as well as when it shows, so the handler has to
        ' check Visible itself.
        AddHandler Me.VisibleChanged, AddressOf HDTV_DVR_GO_VisibleChanged
        AddHandler btn_play.MouseDown, AddressOf btn_play_MouseDown
        AddHandler btn_delete.MouseDown, AddressOf btn_delete_MouseDown
        AddHandler btn_mainmenu.MouseDown, AddressOf btn_mainmenu_MouseDown
        AddHandler _description.MouseDown, AddressOf _description_MouseDown
        AddHandler _mediaart.MouseDown, AddressOf _mediaart_MouseDown
        AddHandler DVRGoMenu.MouseDown, AddressOf DVRGoMenu_MouseDown
        AddHandler DVRGOFrame.MouseDown, AddressOf DVRGOFrame_MouseDown
        AddHandler btn_companion.MouseDown, AddressOf btn_companion_MouseDown
        AddHandler Panel1.MouseDown, AddressOf Panel1_MouseDown
        AddHandler _Progress.MouseDown, AddressOf _Progress_MouseDown
        AddHandler DVR_Header.MouseDown, AddressOf DVR_Header_MouseDown
        AddHandler DiskArray.MouseDown, AddressOf DiskArray_MouseDown
    End Sub

    ''' <summary>
    ''' Returns True only if both the download and the decode succeed; any failure is logged and
    ''' returns False, leaving the caller to choose a fallback image.
    ''' </summary>
    Public Function LoadMediaArt(ByVal pb As PictureBox, ByVal ImageURL As String) As Boolean
        Try
            Dim m_SD As String = Trim(ImageURL)
            Dim iso As System.IO.MemoryStream
            Dim wc As System.Net.WebClient
            Dim bytes As Byte()

            If Not (m_SD.ToLower.StartsWith("http://") OrElse m_SD.ToLower.StartsWith("https://")) Then
                m_SD = My.Resources.SDS_HTTP_URL & m_SD
            End If


            wc = New System.Net.WebClient
            Using wc
                ' DownloadData blocks until the whole response has arrived.
                bytes = wc.DownloadData(m_SD)
            End Using
            ' The stream stays open because an Image made by Image.FromStream needs its stream for
            ' as long as the image is in use.
            iso = New System.IO.MemoryStream(bytes)

            ' The image this one replaces is given back.
            Dim previous As Image = pb.Image
            pb.Image = Image.FromStream(iso)
            ' The old image is released only after the new one is assigned, so a download or
            ' decode failure leaves the current picture in place.
            If previous IsNot Nothing Then previous.Dispose()
            pb.SizeMode = PictureBoxSizeMode.StretchImage

            LoadMediaArt = True

        Catch ex As Exception
            Dim eLog As New ErrorLogger
            ' The log entry holds the exception text, its stack trace and a label built from the
            ' product name and version.
            eLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & My.Resources.SENDFILE_LATEST_APP_VERSION & Application.ProductVersion)

            LoadMediaArt = False
        End Try

    End Function


    ''' <summary>
    ''' Returns all four button labels to the unmarked look; Highlight calls this first, so at most
    ''' one label is marked at a time.
    ''' </summary>
    Public Sub ResetControls()
        Dim ex As Exception
        Try
            Me.btn_play.BackColor = Color.Transparent
            Me.btn_play.BackgroundImage = My.Resources.mainmenu_off
            Me.btn_play.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn_play.ForeColor = Color.White

            Me.btn_mainmenu.BackColor = Color.Transparent
            Me.btn_mainmenu.BackgroundImage = My.Resources.mainmenu_off
            Me.btn_mainmenu.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn_mainmenu.ForeColor = Color.White

            Me.btn_delete.BackColor = Color.Transparent
            Me.btn_delete.BackgroundImage = My.Resources.mainmenu_off
            Me.btn_delete.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn_delete.ForeColor = Color.White

            Me.btn_companion.BackColor = Color.Transparent
            Me.btn_companion.BackgroundImage = My.Resources.mainmenu_off
            Me.btn_companion.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn_companion.ForeColor = Color.White

        Catch ex
        End Try
    End Sub

    ''' <summary>
    ''' Each showing fills the menu from the recording highlighted on the DVR list: title and
    ''' description, the channel's logo (the poster when none loads), how far it was watched, the
    ''' storage line, and Play highlighted.
    ''' </summary>
    Private Sub HDTV_DVR_GO_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.Visible Then Exit Sub
        Dim _show As DataRow = HDTV_DVR.SelectedShow()
        ' With no selected row, the fields keep whatever the previous showing put in them.
        If _show Is Nothing Then Exit Sub
        Dim _time As New TimeString(0)

        _description.Text = _show("title") & vbCrLf & _show("episodetitle") & vbCrLf & vbCrLf & _show("description")
        ' A failed logo load falls back to the DVR's generic poster, drawn to fit the height of
        ' the picture box.
        If Not LoadMediaArt(_mediaart, HDTV_Screen.Lineup.ChannelLogo(_show("channelid"))) Then
            _mediaart.Image = HDTV_DVR.RecordingImage(_mediaart.Height)
        End If
        ' Math.Max keeps Maximum at least 1 when the duration is 0, and the next line clamps Value
        ' so it never exceeds Maximum. For example, position 3700 with duration 3600 gives Value
        ' 3600, and duration 0 with position 5 gives Maximum 1 and Value 1.
        _Progress.Maximum = Math.Max(1, _show("duration"))
        _Progress.Value = Math.Min(_show("position"), _Progress.Maximum)
        _start.Text = _time.TStr(_show("position"))
        _end.Text = _time.TStr(_show("duration"))
        DiskArray.Text = HDTV_DVR.DiskArray.Text

        ResetControls()
        Highlight(btn_play)
    End Sub

    ''' <summary>
    ''' Marks the menu label chosen, as the DVR list marks its row.
    ''' </summary>
    Public Sub Highlight(ByVal _item As Label)
        ResetControls()
        _item.BackgroundImage = My.Resources.vivid_gradient
        _item.ForeColor = Color.Black
        ' The DVR form keeps a reference to the chosen label as the menu's current item.
        HDTV_DVR.DVRGOctl = _item
    End Sub

    ''' <summary>
    ''' Play: the recording plays from where it was left.
    ''' </summary>
    Private Sub btn_play_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Highlight(btn_play)
        HDTV_DVR.PlayShow()
    End Sub

    ''' <summary>
    ''' DVR Main Menu: back to the list.
    ''' </summary>
    Private Sub btn_mainmenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Highlight(btn_mainmenu)
        ' This form hides before the list is shown, so only one of the two is visible at a time.
        Me.Hide()
        HDTV_DVR.Show()
    End Sub

    ''' <summary>
    ''' Delete: the recording is deleted and the list shows what is left.
    ''' </summary>
    Private Sub btn_delete_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Highlight(btn_delete)
        ' The delete runs before the list is shown again, so the list never shows the removed
        ' recording.
        HDTV_DVR.DeleteShow()
        Me.Hide()
        HDTV_DVR.Show()
    End Sub

    ''' <summary>
    ''' Companion: nothing in the program says more of it than its label, so it is only marked.
    ''' </summary>
    Private Sub btn_companion_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Highlight(btn_companion)
    End Sub

    ''' <summary>
    ''' The menu is driven from the remote too; a press elsewhere on the screen brings the remote to
    ''' the front.
    ''' </summary>
    Private Sub DVRGOFrame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RemoteControl.BringToFront()
    End Sub

    ''' <summary>
    ''' This handler and the ones below it forward to DVRGOFrame_MouseDown, so a press anywhere on
    ''' the menu except its four buttons raises the remote.
    ''' </summary>
    Private Sub _description_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub _mediaart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub DVRGoMenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub _Progress_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub DVR_Header_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

    Private Sub DiskArray_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRGOFrame_MouseDown(sender, e)
    End Sub

End Class
