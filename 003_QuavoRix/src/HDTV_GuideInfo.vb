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
