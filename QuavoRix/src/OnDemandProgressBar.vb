Imports System.Windows.Forms

Public Class OnDemandProgressBar

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached by hand; fires on every show and hide.
        AddHandler Me.VisibleChanged, AddressOf OnDemandProgressBar_VisibleChanged
    End Sub

    ''' <summary>
    ''' Each showing spans the bottom of the picture and shows where playback is.
    ''' </summary>
    Private Sub OnDemandProgressBar_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.Visible Then Exit Sub
        HDTV_Screen.Place(Me, ContentAlignment.BottomCenter)
        SetProgress()
    End Sub

    ''' <summary>
    ''' Elapsed time on the left, length on the right, and the red line grown to the part played.
    ''' </summary>
    Public Sub SetProgress()
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = HDTV_Screen.TV
        Dim length As Double = 0
        If tv.currentMedia IsNot Nothing Then length = tv.currentMedia.duration
        _start.Text = tv.Ctlcontrols.currentPositionString
        _end.Text = If(length > 0, tv.currentMedia.durationString, "--:--")
        Dim room As Integer = _bar.ClientSize.Width - _bar.Padding.Horizontal - _start.Width - _end.Width
        _played.Dock = DockStyle.Left
        _played.Width = If(length > 0, CInt(Math.Max(0, room) * Math.Min(1, tv.Ctlcontrols.currentPosition / length)), 0)
    End Sub
End Class
