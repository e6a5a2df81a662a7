Public Class HDTV_GuideTop

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf HDTV_GuideTop_VisibleChanged
        AddHandler Me.MouseDown, AddressOf HDTV_GuideTop_MouseDown
        AddHandler guidetop_channel.MouseDown, AddressOf guidetop_channel_MouseDown
        AddHandler guidetop_showtime.MouseDown, AddressOf guidetop_showtime_MouseDown
        AddHandler guidetop_Title.MouseDown, AddressOf guidetop_Title_MouseDown
        AddHandler guidetop_description.MouseDown, AddressOf guidetop_description_MouseDown
    End Sub

    Private Sub HDTV_GuideTop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateTimer.Stop()
        UpdateTimer.Enabled = False
    End Sub

    Private Sub HDTV_GuideTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SizeControls()
    End Sub

    Private Sub HDTV_GuideTop_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub HDTV_GuideTop_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Set the clock now, because the timer's first tick comes only 60000 ms after it starts.
        guidetop_time.Text = Now.ToShortTimeString

        UpdateTimer.Enabled = True
        UpdateTimer.Start()

    End Sub

    Private Sub UpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick

        guidetop_time.Text = Now.ToShortTimeString

    End Sub

    Public Sub WrapText(ByVal _label As Label)
        Try

            Dim stringSize As SizeF
            Dim g As Graphics
            ' The 10 taken off the width matches the label's right padding of 10, so a 356-wide
            ' label measures against 346. The 5000 height leaves room for any line count.
            Dim sizeConstraint As New SizeF(_label.Width - 10, 5000)

            g = Graphics.FromHwnd(_label.Handle)
            stringSize = g.MeasureString(Me.Text, _label.Font, sizeConstraint)
            g.Dispose()

            ' The label only ever grows here; it never shrinks back for shorter text.
            If _label.Height < stringSize.Height Then _label.Height = stringSize.Height

        Catch ex As Exception
            ' Errors are logged and not rethrown, so painting carries on.
            Dim e As New ErrorLogger
            e.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, System.Windows.Forms.Application.ProductName & " ~ " & System.Windows.Forms.Application.ProductVersion)
        End Try

    End Sub

    Private Sub guidetop_description_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles guidetop_description.Paint
        WrapText(guidetop_description)
    End Sub


End Class
