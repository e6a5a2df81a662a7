''' <summary>
''' The black background is the transparency key, so only the lime digits show.
''' </summary>
Public Class DisplayChannel

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf DisplayChannel_VisibleChanged
        AddHandler Me.MouseDown, AddressOf DisplayChannel_MouseDown
        AddHandler Channel.MouseDown, AddressOf Channel_MouseDown
    End Sub

    ''' <summary>
    ''' Shows the tuned channel's number in the picture's top right corner.
    ''' </summary>
    Private Sub DisplayChannel_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.Visible Then Exit Sub
        Channel.Text = My.Settings.LastChannel.ToString
        Me.ClientSize = Channel.PreferredSize
        HDTV_Screen.Place(Me, ContentAlignment.TopRight)
    End Sub

    Private Sub DisplayChannel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub Channel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
