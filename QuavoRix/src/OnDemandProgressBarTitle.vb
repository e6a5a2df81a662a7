''' <summary>
''' Sizes itself to the title label; callers must set Location before showing it.
''' </summary>
Public Class OnDemandProgressBarTitle

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf OnDemandProgressBarTitle_VisibleChanged
    End Sub

    ''' <summary>
    ''' Shows the title of what plays, at the picture's top left.
    ''' </summary>
    Private Sub OnDemandProgressBarTitle_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.Visible Then Exit Sub
        Dim tv As AxWMPLib.AxWindowsMediaPlayer = HDTV_Screen.TV
        _title.Text = If(tv.currentMedia Is Nothing, HDTV_Screen.Text, tv.currentMedia.name)
        HDTV_Screen.Place(Me, ContentAlignment.TopLeft)
    End Sub
End Class
