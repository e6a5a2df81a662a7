''' <summary>
''' Borderless, topmost pop-up. StartPosition is Manual, so whoever shows it must set its location.
''' </summary>
Public Class HDTV_GuideInfo

    Public Sub New()
        InitializeComponent()
        ' These handlers are attached here rather than by Handles clauses, so they must come after
        ' InitializeComponent. Before that call the controls are Nothing, and AddHandler would
        ' throw.
        AddHandler Me.MouseDown, AddressOf HDTV_GuideInfo_MouseDown
        AddHandler MenuPanel.Paint, AddressOf MenuPanel_Paint
        AddHandler MenuPanel.MouseDown, AddressOf MenuPanel_MouseDown
        AddHandler menutext.MouseDown, AddressOf menutext_MouseDown
        AddHandler menutext.Paint, AddressOf menutext_Paint
        AddHandler TitlePanel.Paint, AddressOf TitlePanel_Paint
        AddHandler TitlePanel.MouseDown, AddressOf TitlePanel_MouseDown
        AddHandler InfoChannel.Paint, AddressOf InfoChannel_Paint
        AddHandler InfoTitle.MouseDown, AddressOf InfoTitle_MouseDown
        AddHandler InfoTitle.Paint, AddressOf InfoTitle_Paint
        AddHandler InfoDescription.MouseDown, AddressOf InfoDescription_MouseDown
        AddHandler InfoDescription.Paint, AddressOf InfoDescription_Paint
        AddHandler btn_more.MouseDown, AddressOf btn_more_MouseDown
        AddHandler InfoPanel.MouseDown, AddressOf InfoPanel_MouseDown
        AddHandler btn_less.MouseDown, AddressOf btn_less_MouseDown
        AddHandler btn_back.MouseDown, AddressOf btn_back_MouseDown
        AddHandler btn_reminder.MouseDown, AddressOf btn_reminder_MouseDown
        AddHandler btn_watch.MouseDown, AddressOf btn_watch_MouseDown
        AddHandler btn_record.Paint, AddressOf btn_record_Paint
        AddHandler btn_record.MouseDown, AddressOf btn_record_MouseDown
    End Sub

    ''' <summary>
    ''' The highlighted menu button, by its Tag: -1 back, 0 watch, 1 reminder, 2 record.
    ''' </summary>
    Public Selection As Integer
    ''' <summary>
    ''' Whether the show is recorded (the record mark in the title bar and on the record button).
    ''' </summary>
    Public Recorded As Boolean
    Protected NormalHeight As Integer
    Protected TitleFont As Font

    ''' <summary>
    ''' Each showing fills in the guide's selected show, starts on watch with the description folded,
    ''' and sits centred over the guide.
    ''' </summary>
    Private Sub HDTV_GuideInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim show As DataRow = HDTV_Guide.SelectedShow()
        If show Is Nothing Then Exit Sub
        If NormalHeight = 0 Then NormalHeight = Me.Height
        If TitleFont Is Nothing Then TitleFont = InfoTitle.Font
        Dim start As Date = HDTV_Guide.LocalStart(show("starttime"))
        InfoTitle.Font = TitleFont
        InfoTitle.Text = show("title").ToString
        InfoChannel.Text = show("channelid") & " " & HDTV_Screen.Lineup.ChannelLabel(show("channelid"))
        InfoDescription.Text = start.ToString("dddd") & "  " & start.ToShortTimeString & " - " & start.AddMinutes(show("runtime")).ToShortTimeString & "   " & show("rating").ToString & vbCrLf
        If show("episodetitle").ToString <> "" Then InfoDescription.Text &= show("episodetitle").ToString & vbCrLf
        InfoDescription.Text &= show("field1").ToString
        Recorded = New XMLDVRService().CheckForRecording(show("broadcastid"))
        btn_less.Visible = False
        Me.Height = NormalHeight
        MoveSelection(-Selection)
        Dim over As Rectangle = HDTV_Guide.Bounds
        Me.Location = New Point(over.Left + (over.Width - Me.Width) \ 2, over.Top + (over.Height - Me.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Moves the highlight along the menu (back, watch, reminder, record) and names the button.
    ''' </summary>
    Public Sub MoveSelection(ByVal _step As Integer)
        Selection = Math.Max(-1, Math.Min(2, Selection + _step))
        menutext.Text = MenuButton(Selection).AccessibleDescription
        MenuPanel.Invalidate()
        menutext.Invalidate()
    End Sub

    Private Function MenuButton(ByVal _tag As Integer) As PictureBox
        Return {btn_back, btn_watch, btn_reminder, btn_record}(_tag + 1)
    End Function

    ''' <summary>
    ''' Does what a menu button stands for: back to the guide, watch (tune the show's channel and
    ''' leave the guide), set a reminder, record the show.
    ''' </summary>
    Public Sub Choose(ByVal _button As Integer)
        Dim show As DataRow = HDTV_Guide.SelectedShow()
        Select Case _button
            Case -1
                Me.Hide()
            Case 0
                HDTV_Screen.CloseScreens()
                HDTV_Screen.Tune(show("channelid"))
            Case 1
                SetReminder.Show()
            Case 2
                Try
                    Recorded = New XMLDVRService().Record(show("broadcastid"))
                Catch ex As Exception
                    Dim el As New ErrorLogger
                    el.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
                End Try
                btn_record.Invalidate()
                TitlePanel.Invalidate()
        End Select
    End Sub

    ''' <summary>
    ''' More unfolds the whole description (the pop-up grows to it); less folds it back.
    ''' </summary>
    Private Sub btn_more_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Using g As Graphics = InfoDescription.CreateGraphics
            Dim needed As Integer = CInt(g.MeasureString(InfoDescription.Text, InfoDescription.Font, InfoDescription.ClientSize.Width - InfoDescription.Padding.Horizontal).Height) + InfoDescription.Padding.Vertical
            btn_more.Visible = False
            btn_less.Visible = True
            Me.Height += Math.Max(0, needed - InfoDescription.Height)
        End Using
    End Sub

    Private Sub btn_less_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        btn_less.Visible = False
        Me.Height = NormalHeight
    End Sub

    Private Sub InfoDescription_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If btn_less.Visible Then
            btn_less_MouseDown(sender, e)
        ElseIf btn_more.Visible Then
            btn_more_MouseDown(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' While folded, more shows when the description runs past its space.
    ''' </summary>
    Private Sub InfoDescription_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If btn_less.Visible Then Exit Sub
        Dim size As SizeF = e.Graphics.MeasureString(InfoDescription.Text, InfoDescription.Font, InfoDescription.ClientSize.Width - InfoDescription.Padding.Horizontal)
        Dim more As Boolean = size.Height > InfoDescription.ClientSize.Height - InfoDescription.Padding.Vertical
        If btn_more.Visible <> more Then btn_more.Visible = more
    End Sub

    ''' <summary>
    ''' The title and the channel share the title bar; the title's font gives way, down to 6 points.
    ''' </summary>
    Private Sub InfoTitle_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If InfoTitle.Width + InfoChannel.Width > TitlePanel.ClientSize.Width - TitlePanel.Padding.Horizontal AndAlso InfoTitle.Font.Size > 6 Then
            InfoTitle.Font = New Font(InfoTitle.Font.FontFamily, InfoTitle.Font.Size - 1, InfoTitle.Font.Style)
        End If
    End Sub

    Private Sub InfoChannel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        InfoTitle.Invalidate()
    End Sub

    ''' <summary>
    ''' A recorded show carries the record mark between its title and channel.
    ''' </summary>
    Private Sub TitlePanel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If recordicon.Visible <> Recorded Then recordicon.Visible = Recorded
    End Sub

    Private Sub btn_record_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If Recorded Then e.Graphics.FillEllipse(Brushes.Red, btn_record.Width - 16, 2, 14, 14)
    End Sub

    ''' <summary>
    ''' A yellow frame round the highlighted button.
    ''' </summary>
    Private Sub MenuPanel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Using pen As New Pen(Color.Yellow, 3)
            e.Graphics.DrawRectangle(pen, Rectangle.Inflate(MenuButton(Selection).Bounds, 3, 3))
        End Using
    End Sub

    ''' <summary>
    ''' The button's name stands under it.
    ''' </summary>
    Private Sub menutext_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim b As PictureBox = MenuButton(Selection)
        Dim left As Integer = Math.Max(0, b.Left + (b.Width - menutext.Width) \ 2)
        If menutext.Left <> left Then menutext.Left = left
    End Sub

    Private Sub menutext_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose(Selection)
    End Sub

    Private Sub btn_back_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose(-1)
    End Sub

    Private Sub btn_watch_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose(0)
    End Sub

    Private Sub btn_reminder_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose(1)
    End Sub

    Private Sub btn_record_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Choose(2)
    End Sub

    ''' <summary>
    ''' A press on the pop-up away from its buttons goes back to the guide.
    ''' </summary>
    Private Sub HDTV_GuideInfo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub InfoPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub TitlePanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub InfoTitle_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub MenuPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

Private Sub InfoChannel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InfoChannel.MouseDown
End Sub

    Private Sub btn_back_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles btn_back.Paint

    End Sub

    Private Sub btn_reminder_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles btn_reminder.Paint

    End Sub

    Private Sub btn_watch_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles btn_watch.Paint

    End Sub

    Private Sub btn_watch_SizeChanged(sender As Object, e As System.EventArgs) Handles btn_watch.SizeChanged

    End Sub

    Private Sub HDTV_GuideInfo_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Refresh repaints the form and its child controls at once, so the Paint handlers wired
        ' above redraw at the new size.
        Me.Refresh()
    End Sub
End Class
