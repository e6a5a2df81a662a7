Imports System.Text
Imports System.IO
Imports System.Net.Sockets
Public Class HDTV_DVR
    Public DVRSctl As Label
    Public DVRGOctl As Label
    'item status
    Public _itemnum As Integer 'Actual Record Count

    'show status
    Public _showitemnum As Integer 'Actual Record count for show
    Public _page As Integer 'Invisible to user
    Public _showpage As Integer 'User friendly name for actual page
    Public _showitemsperpage As Integer
    Public _pagecount As Integer 'Invisible to user - actual number of pages
    Public _showpagecount As Integer 'User friendly number of pages

    Public _showcount As Integer
    Public _firstshow As Integer
    Public _lastshow As Integer

    Public _NowPlaying As Boolean

    Protected _StringHeight As Single
    Protected _StringWidth As Single

    'clean dataset
    Public _recordings As New DataSet()
    Public DVRS As XMLDVRService = New XMLDVRService()

    Const GBPERCENT As Decimal = 0.14

    Public Sub New()
        InitializeComponent()
        ' Sort reads the sort order's index from the label's Tag; the list starts in title order.
        DVR_Sort.Tag = 0

        AddHandler DVRMenu.MouseDown, AddressOf DVRMenu_MouseDown
        AddHandler DVR_Header.MouseDown, AddressOf DVR_Header_MouseDown
        AddHandler DiskArray.MouseDown, AddressOf DiskArray_MouseDown
        AddHandler TitlePanel.MouseDown, AddressOf TitlePanel_MouseDown
        AddHandler guidetop_description.MouseDown, AddressOf guidetop_description_MouseDown
        AddHandler HeaderPanel.MouseDown, AddressOf HeaderPanel_MouseDown
        AddHandler DVR_Space.MouseDown, AddressOf DVR_Space_MouseDown
    End Sub

    Public Function SpaceAvailabe() As Integer
        'account for required 10G for the 80 and 20G for all
        Dim likelyspace As Integer = 20 'just to be safe

        ' Each flag has its own Try, so if one read fails the others are still counted.
        Try
            If My.Settings.DVR80 = True Then
                likelyspace += 60
            End If

        Catch ex As Exception

        End Try

        Try
            If My.Settings.DVR500 = True Then
                likelyspace += 420
            End If
        Catch ex As Exception
        End Try

        Try
            If My.Settings.DVR1000 = True Then
                likelyspace += 500
            End If
        Catch ex As Exception
        End Try

        Return likelyspace
    End Function

    Public Sub ClearItem(ByVal _item As Label)
        Try
            _item.Text = Nothing
            _item.Tag = Nothing
            _item.TabIndex = Nothing
            _item.Image = Nothing
        Catch ex As Exception

        End Try

    End Sub

    Public Function SpaceUsed() As Decimal
        Try
            Return DVRS.GBUsed()
        Catch ex As Exception
            ' On failure the used space reads as 0, not an exception.
            Return 0.0
        End Try
    End Function


    Public Function RecordingImage(ByVal _showheight As Integer) As System.Drawing.Image

        Dim thumbnailAbort As New Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
        Dim _width As Integer
        Dim _height As Integer
        Dim _thumbheight As Integer
        Dim ratio As Decimal
        Dim _thumbwidth As Integer
        Dim _mp4thumb As System.Drawing.Image
        ' Each read of a resource makes a new bitmap: the poster is read once and disposed below.
        Dim _poster As System.Drawing.Image = My.Resources.mp4_poster

        Try
            'calculate correct thumbnail size
            _width = _poster.Width
            _height = _poster.Height
            _thumbheight = _showheight
            ' Scaling the width by the same ratio keeps the poster's aspect. For example, a
            ' 200x300 poster at height 60 gives ratio 0.2 and width 40.
            ratio = _thumbheight / _height
            _thumbwidth = System.Convert.ToInt32(ratio * _width)

            _mp4thumb = _poster.GetThumbnailImage(_thumbwidth, _thumbheight, thumbnailAbort, IntPtr.Zero)

            Return _mp4thumb
        Catch ex As Exception
            Return Nothing
        Finally
            _poster.Dispose()
            _mp4thumb = Nothing
            _width = 0
            _height = 0
            _thumbwidth = 0
            _thumbheight = 0
            ratio = Nothing
            thumbnailAbort = Nothing
        End Try
    End Function

    Public Function ShowTimeImage(ByVal _date As Date, ByVal _width As Single, ByVal _height As Single, ByVal _color As Brush, ByVal _channel As String) As System.Drawing.Image

        Try
            Dim thumbnailAbort As New Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
            'exception: illegal parameters
            Dim _tile As System.Drawing.Image = My.Resources.TimeTile
            Dim _timethumb As System.Drawing.Image = _tile.GetThumbnailImage(_width, _height, thumbnailAbort, IntPtr.Zero)
            _tile.Dispose()

            Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(_timethumb)

            g.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality

            Dim _fontinfo As String = "Arial"
            ' The font size is 1.6% of the menu width, rounded by CInt. At 929 pixels that is
            ' 14.864, which becomes 15.
            Dim _fontsize As Single = CInt(DVRMenu.Width * 0.016)

            ' StringHeight must be measured before DrawString, which reads it to centre the text
            ' vertically.
            Call SetStringSize(_date.ToShortDateString, _fontinfo, _fontsize)
            Using _font As New System.Drawing.Font(_fontinfo, _fontsize, FontStyle.Regular)
                g.DrawString(_channel + ": " + _date.ToShortDateString, _font, _color, New System.Drawing.Point(0, CInt(_height / 2 - StringHeight / 2)))
            End Using
            g.Dispose()

            Return _timethumb
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function ThumbnailCallback() As Boolean
        ' Returning False means thumbnail creation is never aborted.
        Return False
    End Function

    Public Property StringHeight() As Single
        Get
            Return _StringHeight
        End Get
        Set(ByVal Value As Single)
            _StringHeight = Value
        End Set
    End Property

    Public Property StringWidth() As Single
        Get
            Return _StringWidth
        End Get
        Set(ByVal Value As Single)
            _StringWidth = Value
        End Set
    End Property

    Private Sub SetStringSize(ByVal Text As String, ByVal FontFamilyName As String, ByVal FontSize As Single)
        Dim _font As New Font(FontFamilyName, FontSize)
        ' A 1x1 bitmap is enough to get a Graphics for measuring. It, the Graphics and the font are
        ' disposed after the size is read.
        Dim image As Bitmap = New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(image)
        Dim x As SizeF = g.MeasureString(Text, _font)
        StringWidth = x.Width
        StringHeight = x.Height
        g.Dispose()
        image.Dispose()
        _font.Dispose()
    End Sub

    Public Function BuildURL(ByVal _file As String) As String

        'file received by database is folder\\generator.log.ts
        'file converted to webserver wants file folder/generator.log.ts
        Try
            Dim tsurl As New StringBuilder

            ' "*broadcast*" and "*port*" in TargetHost are placeholders, filled in with the broadcast IP
            ' and port before the path is added.
            Dim _host As String = My.Settings.TargetHost.Replace("*broadcast*", My.Settings.BroadcastIP).Replace("*port*", My.Settings.BroadcastPort)

            tsurl.Append(_host)
            tsurl.Append("/tsbroadcast")

            'converting
            Dim _dbfile As String = _file.Replace("\", "\\") '  folder\\generator.log.ts
            ' Split at each doubled backslash as a whole, so "a\b" becomes "a\\b" and splits into
            ' {"a", "b"}.
            Dim _urlfile() As String = _dbfile.Split(New String() {"\\"}, StringSplitOptions.None) ' [0]  folder, [1]  generator.log.ts

            ' Every piece becomes a path segment, appended after a "/".
            For i = 0 To _urlfile.Length - 1
                tsurl.Append("/" & _urlfile(i))
            Next

            'return url with correct target host, port and path
            Return tsurl.ToString.Replace("\\", "/")

        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
            ' Callers get this string, not an exception, so any code that consumes a URL has to
            ' check for it.
            Return "problem in url"
        End Try
    End Function

    'fill current ods
    Public Sub SetODS()

        Try
            ' Comparing to Nothing is also true for "", so empty rows are never highlighted.
            If DVRSctl.Text = Nothing Then
                Exit Sub
            End If

            'set backcolor of highlighted item
            DVRSctl.BackgroundImage = My.Resources.vivid_gradient
            DVRSctl.ForeColor = Color.Black
            'Check for currently playing recording
            If Nothing <> DVRSctl.AccessibleName Then
                'clock
                DVRSctl.Image = ShowTimeImage(DVRSctl.AccessibleName, DVRSctl.Image.Width, DVRSctl.Image.Height, Brushes.Black, DVRSctl.AccessibleDefaultActionDescription)
            End If
            guidetop_description.Text = DVRSctl.AccessibleDescription 'need a better way to understand this practice intent

        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try

    End Sub

    Public Sub WrapText(ByVal _label As Label)
        Try
            'Get the label size to see if text fits or not
            Dim stringlayout As SizeF = New System.Drawing.SizeF(_label.Width - 20, 5000)

            'Returns the height and width of string under the given font
            Dim gObj As Graphics = Graphics.FromHwnd(_label.Handle())
            Dim sizeRet As SizeF = gObj.MeasureString(_label.Text, _label.Font, stringlayout)

            gObj.Dispose()

            'See if top of second line is past the bottom of the label
            If _label.Height < sizeRet.Height Then
                _label.Height = sizeRet.Height

            End If
        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try
    End Sub

    Public ReadOnly Property DVRSctl_MediaID() As Integer
        Get
            ' Tag is split on single backslashes: piece 1 is the broadcast ID, 2 the media ID and
            ' 3 the URL. A Tag that is Nothing or has fewer pieces throws here.
            Dim _targetnodes As String = Me.DVRSctl.Tag.ToString
            Dim nodes() As String = _targetnodes.Split("\")
            Return CInt(nodes(2))
        End Get

    End Property

    Public ReadOnly Property DVRSctl_BroadcastID() As Integer
        Get
            Dim _targetnodes As String = Me.DVRSctl.Tag.ToString
            Dim nodes() As String = _targetnodes.Split("\")
            Return CInt(nodes(1))
        End Get
    End Property

    Public ReadOnly Property DVRSctl_DVRID() As Integer
        Get
            Dim _targetnodes As String = Me.DVRSctl.Tag.ToString
            Dim nodes() As String = _targetnodes.Split("\")
            ' The DVR ID comes from TabIndex, not Tag. ClearItem sets TabIndex to 0, so an emptied
            ' row reports ID 0.
            Return Me.DVRSctl.TabIndex
        End Get
    End Property

    Public ReadOnly Property DVRSctl_URL() As String
        Get
            Dim _targetnodes As String = Me.DVRSctl.Tag.ToString
            Dim nodes() As String = _targetnodes.Split("\")
            ' Anything after a fourth backslash is dropped, so the URL piece must not contain one.
            Return nodes(3)
        End Get
    End Property

    'clear current ods 
    Public Sub clearODS(Optional ByVal _navdirection As String = Nothing)

        Try
            Select Case _navdirection
                Case "down"
                    ' The highlight stays where it can't move on: with "down" on the row holding
                    ' the last show, with "up" on Row1. With no direction the row is always cleared.
                    If DVRSctl_DVRID = _lastshow Then
                        Exit Sub
                    End If

                Case "up"
                    If DVRSctl.Name = "Row1" Then
                        Exit Sub
                    End If
            End Select

            DVRSctl.BackgroundImage = Nothing
            DVRSctl.ForeColor = Color.White

            If Nothing <> DVRSctl.AccessibleName Then
                'clock
                DVRSctl.Image = ShowTimeImage(DVRSctl.AccessibleName, DVRSctl.Image.Width, DVRSctl.Image.Height, Brushes.White, DVRSctl.AccessibleDefaultActionDescription)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Public Sub NavDown()
        Try

            Dim _tabindex As Integer
            Dim _label As Label

            Select Case DVRSctl.Name
                Case "Row6"
                    ' From the bottom row, moving down goes to paging, not to another row.
                    Nav("dwn")

                Case Else

                    _tabindex = Convert.ToInt32(DVRSctl.Name.Replace("Row", ""))

                    ' This stops the highlight from moving below the row holding the last show.
                    If _tabindex <> 6 And DVRSctl_DVRID <> _lastshow Then

                        _label = CType(DVRMenu.Controls("Row" & Convert.ToString(_tabindex + 1)), Label)

                        ' The old row must be cleared before DVRSctl is reassigned, otherwise it
                        ' keeps the highlight.
                        clearODS("down")
                        DVRSctl = _label

                        SetODS()

                    End If


            End Select

        Catch ex As Exception
            Dim logger As New ErrorLogger
            logger.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try

    End Sub

    Public Sub NavUp()

        Try
            Dim _totalrecords As Integer = Me.DVRMenu.RowCount

            Dim _tabindex As Integer
            Dim _label As Label

            _tabindex = Convert.ToInt32(DVRSctl.Name.Replace("Row", ""))
            If _tabindex <> 1 Then
                'Nav to Row(prev#) if its there
            Else
                ' _firstshow is used as a row number here. Only when Row1 is not the first show
                ' does moving up turn to the previous page.
                If DVRSctl.Name = "Row" + _firstshow.ToString Then
                    'Dont move up
                    Exit Sub
                Else
                    'nav to upbtn and display previous page
                    Nav("moremenu")
                    Exit Sub
                End If

            End If

            _label = CType(DVRMenu.Controls("Row" & Convert.ToString(_tabindex - 1)), Label)

            clearODS("up")
            DVRSctl = _label

            SetODS()

        Catch ex As Exception
            Dim logger As New ErrorLogger
            logger.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try

    End Sub

    Public Sub ExitScreen()
        Try
            Me.Hide()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Sort(ByVal _direction As Object)

        Dim _sortindex As Integer
        Dim _grouporder As String = Nothing

        Try
            _sortindex = Me.DVR_Sort.Tag

            clearODS()

            Select Case _direction
                Case "down"

                    ' The sort index cycles through 0..2 in both directions, wrapping at each end.
                    _sortindex = _sortindex - 1
                    If _sortindex < 0 Then
                        _sortindex = 2
                    End If

                Case "up"

                    _sortindex = _sortindex + 1
                    If _sortindex > 2 Then
                        _sortindex = 0
                    End If
            End Select

            Me.DVR_Sort.Tag = _sortindex
            Select Case _sortindex

                Case 0
                    ' The group order passed on is the sort index plus one: Title 1, Channel 2,
                    ' Date 3.
                    _grouporder = 1
                    Me.DVR_Sort.Text = "Sort Order: (Title)"

                Case 1
                    _grouporder = 2
                    Me.DVR_Sort.Text = "Sort Order: (Channel)"

                Case 2
                    _grouporder = 3
                    Me.DVR_Sort.Text = "Sort Order: (Date)"
            End Select

            'Update
            BuildShows(1, False, _grouporder, False)

        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        Finally
            _sortindex = Nothing
            _grouporder = Nothing
        End Try


    End Sub

    Public Function PercentUsed() As Decimal
        Try

            ' This is a fraction, not a percentage. For example, 14 used of 80 gives 0.175. The
            ' divisor is never below 20, so it cannot be zero. If it fails, the function returns
            ' the Decimal default of 0.
            Return SpaceUsed() / SpaceAvailabe()
        Catch ex As Exception

        End Try
    End Function

    Private Sub DVR_Space_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DVR_Space.Paint
        'also set paint loop to refresh every 2 seconds for download completed to update
        Me.DVR_Space.Text = "Space Used: " & Math.Round(PercentUsed() * 100, 1) & "% "

    End Sub

    Private Sub DiskArray_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DiskArray.Paint

        Dim _sb As New StringBuilder
        _sb.Append("  Used MB")

        Try
            If My.Settings.DVR80 = True Then
                _sb.Append("  1 x 500 Blu-ray DVR")
            Else
                _sb.Append("  None")
            End If

            If My.Settings.DVR500 = True Then
                _sb.Append(" 6 x 80 GB Hard Drives")
            Else
                _sb.Append("  None")
            End If

            If My.Settings.DVR1000 = True Then
                _sb.Append("Upgrade to Blu-ray Recorder")
            Else
                _sb.Append("  None")
            End If

        Catch ex As Exception

        End Try

        Me.DiskArray.Text = _sb.ToString()

    End Sub

    ''' <summary>
    ''' Fills Row1-Row6 with one page of the recordings, six a page, in the group order (1 title,
    ''' 2 channel, 3 date): the title as text, Tag \broadcastid\mediaid\url, TabIndex the dvr id,
    ''' and the channel and date on the clock image. _fromlast highlights the page's last show
    ''' instead of its first; _cached pages through the recordings read before instead of asking the
    ''' DVR interface again.
    ''' </summary>
    Public Sub BuildShows(ByVal _pagenum As Integer, ByVal _fromlast As Boolean, ByVal _grouporder As String, ByVal _cached As Boolean)
        Try
            If Not _cached Then
                _recordings = DVRS.GetRecordindgs(Choose(CInt(_grouporder), "title", "channel", "date"))
            End If
            Dim _shows As DataTable = _recordings.Tables(0)

            _showitemsperpage = DVRMenu.RowCount
            _itemnum = _shows.Rows.Count
            _showcount = _itemnum
            _showpagecount = Math.Max(1, CInt(Math.Ceiling(_itemnum / _showitemsperpage)))
            _pagecount = _showpagecount - 1
            _showpage = Math.Min(Math.Max(_pagenum, 1), _showpagecount)
            _page = _showpage - 1
            ' Row1 holds the very first show only on the first page.
            _firstshow = If(_page = 0, 1, 0)
            _showitemnum = 0

            For i As Integer = 1 To _showitemsperpage
                Dim _row As Label = CType(DVRMenu.Controls("Row" & i), Label)
                ClearItem(_row)
                _row.BackgroundImage = Nothing
                _row.ForeColor = Color.White
                _row.AccessibleName = Nothing
                _row.AccessibleDescription = Nothing
                _row.AccessibleDefaultActionDescription = Nothing

                Dim _item As Integer = _page * _showitemsperpage + i - 1
                If _item < _itemnum Then
                    Dim _show As DataRow = _shows.Rows(_item)
                    _row.Text = _show("title") & If(_show("episodetitle") & "" <> "", " - " & _show("episodetitle"), "")
                    _row.Tag = "\" & _show("broadcastid") & "\" & _show("mediaid") & "\" & _show("url")
                    _row.TabIndex = _show("id")
                    _row.AccessibleName = CStr(_show("starttime"))
                    _row.AccessibleDescription = _show("description") & ""
                    _row.AccessibleDefaultActionDescription = CStr(_show("channelid"))
                    _row.ImageAlign = ContentAlignment.MiddleRight
                    _row.Image = ShowTimeImage(_show("starttime"), DVRMenu.Width \ 4, _row.Height - 6, Brushes.White, _row.AccessibleDefaultActionDescription)
                    _lastshow = _row.TabIndex
                    _showitemnum += 1
                End If
            Next

            btn_less.Visible = _page > 0
            btn_more.Visible = _page < _pagecount
            btn_more.Enabled = btn_more.Visible

            DVRSctl = CType(DVRMenu.Controls("Row" & If(_fromlast And _showitemnum > 0, _showitemnum, 1)), Label)
            guidetop_description.Text = Nothing
            SetODS()

        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Pages the list: "dwn" (and the down button's "lessmenu") to the next page with its first show
    ''' highlighted, "moremenu" (the up button) to the previous page with its last show highlighted.
    ''' There is no page past either end.
    ''' </summary>
    Public Sub Nav(ByVal _direction As String)
        Select Case _direction
            Case "dwn", "lessmenu"
                If _page < _pagecount Then BuildShows(_showpage + 1, False, CInt(DVR_Sort.Tag) + 1, True)
            Case "moremenu"
                If _page > 0 Then BuildShows(_showpage - 1, True, CInt(DVR_Sort.Tag) + 1, True)
        End Select
    End Sub

    ''' <summary>
    ''' Each showing reads the recordings again and lists the first page in the sort order chosen;
    ''' a recording being watched is left (its position kept) when the list comes back.
    ''' </summary>
    Private Sub HDTV_DVR_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        HDTV_Screen.Place(Me, ContentAlignment.MiddleCenter)
        Me.TopMost = True ' over the picture, as HDTV_DVR_GO and the other screens are
        LeavePlayback()
        Sort(Nothing)
    End Sub

    ''' <summary>
    ''' The recording highlighted on the list, or Nothing on an empty row.
    ''' </summary>
    Public Function SelectedShow() As DataRow
        Try
            Return _recordings.Tables(0).Rows.Find(DVRSctl_DVRID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opens the highlighted recording's menu (play, DVR main menu, delete) in the list's place.
    ''' </summary>
    Public Sub SelectShow()
        If SelectedShow() Is Nothing Then Exit Sub
        Me.Hide()
        HDTV_Screen.Place(HDTV_DVR_GO, ContentAlignment.MiddleCenter)
    End Sub

    Private _playingurl As String

    ''' <summary>
    ''' Plays the highlighted recording on the main screen's player from where it was left, its title,
    ''' progress and time over the picture. A device the licence check refused plays nothing.
    ''' </summary>
    Public Function PlayShow() As Boolean
        If Not My.Settings.DeviceOk Then Return False
        Dim _show As DataRow = SelectedShow()
        If _show Is Nothing Then Return False
        LeavePlayback()
        DVRS.Identity = _show("id")
        _playingurl = BuildURL(_show("filename"))
        HDTV_Screen.TV.URL = _playingurl
        HDTV_Screen.TV.Ctlcontrols.currentPosition = _show("position")
        _NowPlaying = True
        HDTV_DVR_GO.Hide()
        Me.Hide()
        OnDemandProgressBarTitle.Show()
        OnDemandProgressBarTitle._title.Text = DVRSctl.Text
        OnDemandProgressBar.Show()
        OnDemandProgressBarTime.Show()
        OnDemandProgressBarTime.Play()
        Return True
    End Function

    ''' <summary>
    ''' Leaving a recording keeps its position and length with the DVR interface; nothing is kept
    ''' once the player has moved on to something else.
    ''' </summary>
    Public Sub LeavePlayback()
        Try
            If _NowPlaying AndAlso HDTV_Screen.TV.URL = _playingurl Then
                DVRS.SavePlaybackPosition(DVRS.Identity, CInt(HDTV_Screen.TV.currentMedia.duration), CInt(HDTV_Screen.TV.Ctlcontrols.currentPosition))
            End If
        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try
        _NowPlaying = False
    End Sub

    ''' <summary>
    ''' Deletes the highlighted recording through the DVR interface and lists the rest again, on the
    ''' same page where it still exists.
    ''' </summary>
    Public Function DeleteShow() As Boolean
        If SelectedShow() Is Nothing Then Return False
        Dim _deleted As Boolean
        Try
            _deleted = DVRS.Delete(DVRSctl_DVRID)
        Catch ex As Exception
            Dim LogError As ErrorLogger = New ErrorLogger()
            LogError.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " v" & Application.ProductVersion)
        End Try
        BuildShows(_showpage, False, CInt(DVR_Sort.Tag) + 1, False)
        Return _deleted
    End Function

    ''' <summary>
    ''' The list is driven from the remote; a press on the screen brings the remote to the front.
    ''' </summary>
    Private Sub DVRMenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RemoteControl.BringToFront()
    End Sub

    Private Sub DVR_Header_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

    Private Sub DiskArray_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

    Private Sub TitlePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

    Private Sub guidetop_description_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

    Private Sub HeaderPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

    Private Sub DVR_Space_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DVRMenu_MouseDown(sender, e)
    End Sub

End Class
