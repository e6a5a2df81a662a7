Public Class HDTV_Guide

    Protected GuideCol1 As Integer
    Protected DurationEnd As Date

    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf HDTV_Guide_KeyDown
        AddHandler MyGuide.MouseDown, AddressOf MyGuide_MouseDown
    End Sub

#Region "Ad Handling"
    Public Sub GetGuideAd()
        Dim ErrorLog As New ErrorLogger
        Try
            MyGuide.Width = Me.Width
            AdBox.Height = CInt(Me.Height * 0.15)

            Dim ds As New DataSet

            Try
                Dim sDataLocation As String = My.Settings.GuideAds.Replace(My.Resources.replace, My.Settings.ServiceHost)
                ds.ReadXml(sDataLocation)
                ' A duplicate value in the first column makes this throw. The inner Catch ignores
                ' it, and the rows already read stay usable.
                ds.Tables(0).Constraints.Add("PrimaryKey", ds.Tables(0).Columns(0), True)
            Catch ex As Exception

            End Try
            ' If the feed could not be read there is no table, so this throws. The outer Catch
            ' logs it, and the previous banner stays shown.
            AdBox.Tag = ds.Tables(0).Rows(0).Item("url")
            Dim sAdURL As String = CStr(ds.Tables(0).Rows(0).Item("image"))
            LoadGuideAd(AdBox, sAdURL)
        Catch ex As Exception
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try

    End Sub

    Public Function RecordIcon(ByVal _mediaheight As Integer) As Image
        Try
            Dim mythumbcallback As New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)

            ' Each read of a resource makes a new bitmap: the symbol is read once and disposed.
            Dim symbol As Image = My.Resources.HunchDVRSymbol
            Dim oldwidth As Integer = symbol.Width
            Dim oldheight As Integer = symbol.Height
            ' The icon is 40% of the media height, and its width is scaled to keep its shape.
            ' Height 100 on a 60x30 icon gives 80x40.
            Dim newheight As Integer = CInt(_mediaheight * 0.4)
            Dim multiply As Decimal = CDec(newheight / oldheight)
            Dim newwidth As Integer = Convert.ToInt32(multiply * oldwidth)

            RecordIcon = symbol.GetThumbnailImage(newwidth, newheight, mythumbcallback, IntPtr.Zero)
            symbol.Dispose()

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function


    Public Function LoadGuideAd(ByVal pb As PictureBox, ByVal ImageURL As String) As Boolean
        Dim updatedURL As String = Trim(ImageURL)
        Try
            Do Until updatedURL.ToLower.StartsWith("http")  'build complete URL
                updatedURL = "http://" & updatedURL
            Loop

            Dim ms As System.IO.MemoryStream
            Using client As New System.Net.WebClient()
                ms = New System.IO.MemoryStream(client.DownloadData(updatedURL))
            End Using
            ' The stream is left open because an image made by Image.FromStream needs its stream
            ' for as long as the image lives; the image it replaces is given back.
            Dim previous As Image = pb.BackgroundImage
            pb.BackgroundImage = Image.FromStream(ms)
            If previous IsNot Nothing Then previous.Dispose()
            pb.BackgroundImageLayout = ImageLayout.Stretch
            Return True
        Catch ex As Exception
            Dim ErrorLog As New ErrorLogger
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
            Return False
        End Try
    End Function

    Private Sub ShowGuideAd(sender As Object, e As EventArgs) Handles AdTimer1.Tick
        GetGuideAd()
    End Sub

    Private Sub ClickAd(sender As Object, e As EventArgs) Handles AdBox.Click
        Dim sTarget As String
        Try
            sTarget = CStr(AdBox.Tag)
            Dim targetUri As Uri = Nothing
            ' Only absolute http or https addresses are opened. Any other tag, including Nothing,
            ' does nothing.
            If Uri.TryCreate(sTarget, UriKind.Absolute, targetUri) AndAlso _
                (targetUri.Scheme = Uri.UriSchemeHttp OrElse targetUri.Scheme = Uri.UriSchemeHttps) Then
                System.Diagnostics.Process.Start(targetUri.AbsoluteUri)
            End If
        Catch
        Finally
            sTarget = Nothing
        End Try
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' The listing the grid is read from; made when the guide first builds.
    ''' </summary>
    Public Guide As ProgrammingGuide
    ''' <summary>
    ''' The selected show's broadcastid, and the grid row (1-4) it sits in.
    ''' </summary>
    Public SelectedID As Integer
    Protected SelectedRow As Integer = 1
    Protected Selected As Label
    Protected SelectedColor As Color
    ''' <summary>
    ''' The lineup row of the page's first channel; -1 opens the page on the tuned channel.
    ''' </summary>
    Protected FirstRow As Integer = -1
    Protected DVR As New XMLDVRService

    ''' <summary>
    ''' Places the grid over the lower part of the main screen (HDTV_GuideTop takes the upper part)
    ''' and fits the header and channel fonts to the row height.
    ''' </summary>
    Public Sub SizeControls()
        Try
            Dim area As Rectangle = HDTV_Screen.RectangleToScreen(HDTV_Screen.ClientRectangle)
            Me.Bounds = New Rectangle(area.Left, area.Top + CInt(area.Height * 0.4), area.Width, area.Height - CInt(area.Height * 0.4))
            AdBox.Height = CInt(Me.Height * 0.15)
            Dim size As Single = Math.Max(8, CSng(MyGuide.Height / 5 * 0.25))
            For Each ctl As Control In MyGuide.Controls
                If TypeOf ctl Is Label Then ctl.Font = New Font(ctl.Font.FontFamily, size, FontStyle.Bold)
            Next
        Catch ex As Exception
            Dim ErrorLog As New ErrorLogger
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the four rows with the shows of four lineup channels over five half-hour columns from
    ''' GuideCol1 minutes after the current half hour: each show a cell in its ShowColor, placed by its
    ''' start and runtime, with the record icon when it is recorded. _pagedown / _pageup move to the
    ''' next / previous four channels. The selection stays on its show, else on its row.
    ''' </summary>
    Public Sub BuildGuide(ByVal _pagedown As Boolean, ByVal _pageup As Boolean)
        Dim rows() As Panel = {Row1, Row2, Row3, Row4}
        Dim labels() As Label = {ChannelLabel1, ChannelLabel2, ChannelLabel3, ChannelLabel4}
        Dim headers() As Label = {_hdr_time1, _hdr_time2, _hdr_time3, _hdr_time4, _hdr_time5}
        Try
            NowLoading.BringToFront()
            NowLoading.Visible = True
            NowLoading.Refresh()
            If Guide Is Nothing Then Guide = New ProgrammingGuide
            Dim lineup As DataTable = HDTV_Screen.Lineup.GetLineup.Tables(0)
            Dim count As Integer = lineup.Rows.Count
            If FirstRow < 0 Then FirstRow = Math.Max(0, lineup.Rows.IndexOf(lineup.Rows.Find(My.Settings.LastChannel)))
            If _pagedown Then FirstRow = (FirstRow + 4) Mod count
            If _pageup Then FirstRow = ((FirstRow - 4) Mod count + count) Mod count

            Dim starts As Date = Now.Date.AddMinutes(Math.Floor(Now.TimeOfDay.TotalMinutes / 30) * 30 + GuideCol1)
            DurationEnd = starts.AddMinutes(150)
            _hdr_date_text.Text = starts.ToString("ddd M/d")
            For i As Integer = 0 To 4
                headers(i).Text = starts.AddMinutes(30 * i).ToShortTimeString
            Next

            Selected = Nothing
            For r As Integer = 0 To 3
                Dim channel As Integer = lineup.Rows((FirstRow + r) Mod count).Item("channel")
                labels(r).Text = channel & "  " & HDTV_Screen.Lineup.ChannelLabel(channel)
                labels(r).Tag = channel
                For Each old As Control In rows(r).Controls.Cast(Of Control).ToList
                    old.Dispose()
                Next
                Dim shows As DataTable = Guide.ByChannel(channel.ToString)
                If shows Is Nothing Then Continue For
                Dim width As Integer = rows(r).ClientSize.Width
                For Each show As DataRow In shows.Select()
                    Dim id As Integer = show("broadcastid")
                    Dim start As Date = LocalStart(CDate(show("starttimestring")))
                    Dim ends As Date = start.AddMinutes(Guide.Runtime(id))
                    If ends <= starts OrElse start >= DurationEnd Then Continue For
                    ' ShowColor reads the listing again, so the grid shows its latest colours and times.
                    Dim hexcolor As String = Guide.ShowColor(id)
                    start = LocalStart(Guide.BroadcastDateAndTimeByID(id))
                    Dim x1 As Integer = CInt(width * (If(start > starts, start, starts) - starts).TotalMinutes / 150)
                    Dim x2 As Integer = CInt(width * (If(ends < DurationEnd, ends, DurationEnd) - starts).TotalMinutes / 150)
                    Dim cell As New Label
                    cell.Bounds = New Rectangle(x1, 0, Math.Max(1, x2 - x1), rows(r).ClientSize.Height)
                    cell.BorderStyle = BorderStyle.FixedSingle
                    cell.TextAlign = ContentAlignment.MiddleLeft
                    cell.AutoEllipsis = True
                    cell.UseMnemonic = False
                    cell.Font = labels(r).Font
                    cell.ForeColor = Color.White
                    cell.BackColor = If(String.IsNullOrEmpty(hexcolor), rows(r).BackColor, ColorTranslator.FromHtml(hexcolor))
                    cell.Text = show("title").ToString
                    cell.Tag = id
                    If DVR.CheckForRecording(id) Then
                        cell.Image = RecordIcon(cell.Height)
                        cell.ImageAlign = ContentAlignment.MiddleRight
                    End If
                    AddHandler cell.MouseDown, AddressOf MyGuide_MouseDown
                    rows(r).Controls.Add(cell)
                    If id = SelectedID Then SelectedRow = r + 1
                Next
            Next
            Dim found() As Control = rows(SelectedRow - 1).Controls.Cast(Of Control).Where(Function(c) CInt(c.Tag) = SelectedID).ToArray
            If found.Length > 0 Then
                SelectShow(found(0))
            Else
                SelectAt(SelectedRow, 0)
            End If
        Catch ex As Exception
            Dim ErrorLog As New ErrorLogger
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        Finally
            NowLoading.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' A listing time on this machine's clock (ProgrammingGuide.LocalDateTime). LocalDateTime knows a
    ''' zone by its Windows display name and gives Nothing for any other; the listing's time stands
    ''' then.
    ''' </summary>
    Public Function LocalStart(ByVal _time As Date) As Date
        If Guide Is Nothing Then Guide = New ProgrammingGuide
        Dim local As Date = Guide.LocalDateTime(_time)
        Return If(local = Nothing, _time, local)
    End Function

    ''' <summary>
    ''' The selected show's row in the listing, or Nothing.
    ''' </summary>
    Public Function SelectedShow() As DataRow
        Try
            Return Guide.GetGuide.Tables(0).Rows.Find(SelectedID)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Highlights a show's cell (yellow), gives the cell before it back its colour and shows the
    ''' show on HDTV_GuideTop.
    ''' </summary>
    Protected Sub SelectShow(ByVal _cell As Label)
        If Selected IsNot Nothing Then
            Selected.BackColor = SelectedColor
            Selected.ForeColor = Color.White
        End If
        Selected = _cell
        SelectedColor = _cell.BackColor
        _cell.BackColor = Color.Yellow
        _cell.ForeColor = Color.Black
        SelectedID = _cell.Tag
        SelectedRow = Array.IndexOf({Row1, Row2, Row3, Row4}, _cell.Parent) + 1
        If HDTV_GuideTop.Visible Then HDTV_GuideTop.ShowSelected()
    End Sub

    ''' <summary>
    ''' Selects the show in a row that covers x (pixels from the row's left), else the row's first.
    ''' Returns False when the row has no shows.
    ''' </summary>
    Protected Function SelectAt(ByVal _row As Integer, ByVal _x As Integer) As Boolean
        Dim cells = {Row1, Row2, Row3, Row4}(_row - 1).Controls.Cast(Of Label).OrderBy(Function(c) c.Left).ToList
        If cells.Count = 0 Then Return False
        SelectShow(If(cells.FirstOrDefault(Function(c) c.Left <= _x AndAlso c.Right > _x), cells(0)))
        Return True
    End Function

    ''' <summary>
    ''' Moves the selection one show left or right in its row; past the grid's edge the columns move
    ''' an hour (never before the current half hour).
    ''' </summary>
    Protected Sub StepShow(ByVal _step As Integer)
        For pass As Integer = 1 To 2
            If Selected Is Nothing Then Exit Sub
            Dim cells = Selected.Parent.Controls.Cast(Of Label).OrderBy(Function(c) c.Left).ToList
            Dim index As Integer = cells.IndexOf(Selected) + _step
            If index >= 0 AndAlso index < cells.Count Then
                SelectShow(cells(index))
                Exit Sub
            End If
            If pass = 2 OrElse (_step < 0 AndAlso GuideCol1 = 0) Then Exit Sub
            ' The listing reaches about a day ahead.
            Dim id As Integer = SelectedID
            GuideCol1 = Math.Min(21 * 60, Math.Max(0, GuideCol1 + 60 * _step))
            BuildGuide(False, False)
            ' A show still in view goes on stepping from there; else the selection is already on
            ' the show at the row's new start.
            If SelectedID <> id Then Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' The guide's keys, and the remote's guide buttons (RemoteControl passes them on as keys). They
    ''' go to the screen in front: the reminder that came up, the set-reminder box, the info pop-up,
    ''' else the grid (arrows move, Page Up/Down page the channels, Enter opens the show's info,
    ''' Escape closes the guide).
    ''' </summary>
    Friend Sub HDTV_Guide_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If ReminderBox.Visible Then
                Select Case e.KeyCode
                    Case Keys.Up : ReminderBox.NavUp()
                    Case Keys.Down : ReminderBox.NavDown()
                    Case Keys.Enter : ReminderBox.Choose()
                    Case Keys.Escape : ReminderBox.Hide()
                End Select
            ElseIf SetReminder.Visible Then
                Select Case e.KeyCode
                    Case Keys.Up, Keys.Down : SetReminder.Toggle()
                    Case Keys.Enter : SetReminder.Choose()
                    Case Keys.Escape : SetReminder.Hide()
                End Select
            ElseIf HDTV_GuideInfo.Visible Then
                Select Case e.KeyCode
                    Case Keys.Left : HDTV_GuideInfo.MoveSelection(-1)
                    Case Keys.Right : HDTV_GuideInfo.MoveSelection(1)
                    Case Keys.Enter : HDTV_GuideInfo.Choose(HDTV_GuideInfo.Selection)
                    Case Keys.Escape : HDTV_GuideInfo.Hide()
                End Select
            ElseIf Me.Visible Then
                Select Case e.KeyCode
                    Case Keys.Left : StepShow(-1)
                    Case Keys.Right : StepShow(1)
                    Case Keys.Up, Keys.Down
                        Dim x As Integer = If(Selected Is Nothing, 0, Math.Max(0, Selected.Left))
                        Dim row As Integer = SelectedRow + If(e.KeyCode = Keys.Up, -1, 1)
                        If row < 1 OrElse row > 4 Then
                            SelectedRow = If(row < 1, 4, 1)
                            SelectedID = 0
                            BuildGuide(row > 4, row < 1)
                        End If
                        SelectAt(If(row < 1, 4, If(row > 4, 1, row)), x)
                    Case Keys.PageUp, Keys.PageDown
                        SelectedID = 0
                        BuildGuide(e.KeyCode = Keys.PageDown, e.KeyCode = Keys.PageUp)
                    Case Keys.Enter
                        If Selected IsNot Nothing Then HDTV_GuideInfo.Show()
                    Case Keys.Escape
                        Me.Hide()
                End Select
            End If
        Catch ex As Exception
            Dim ErrorLog As New ErrorLogger
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    ''' <summary>
    ''' A press on a show selects it; a press on the selected show opens its info.
    ''' </summary>
    Private Sub MyGuide_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If TypeOf sender Is Label AndAlso TypeOf CType(sender, Label).Tag Is Integer Then
            If sender Is Selected Then
                HDTV_GuideInfo.Show()
            Else
                SelectShow(sender)
            End If
        End If
    End Sub
#End Region

    Private Sub HDTV_Guide_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SizeControls()
    End Sub

    Private Sub HDTV_Guide_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then

            ' One ad is loaded at once, so the banner does not wait for the first 15-second tick.
            GetGuideAd()

            AdTimer1.Enabled = True
            AdTimer1.Start()

            BuildGuide(False, False)
            HDTV_GuideTop.Show()
        Else
            AdTimer1.Stop()
            AdTimer1.Enabled = False
            HDTV_GuideTop.Hide()
            ' The next showing opens again on what is on now on the tuned channel.
            FirstRow = -1
            GuideCol1 = 0
            SelectedRow = 1
            SelectedID = 0
        End If
    End Sub

End Class
