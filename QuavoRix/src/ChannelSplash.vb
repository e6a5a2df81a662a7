Partial Public Class ChannelSplash
    Protected MyChannel As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf ChannelSplash_MouseDown
        AddHandler Me.VisibleChanged, AddressOf ChannelSplash_VisibleChanged
        ' The panel, picture and label cover the form and take clicks themselves, so each gets its
        ' own MouseDown handler.
        AddHandler NPR.MouseDown, AddressOf NPR_MouseDown
        AddHandler Logo.MouseDown, AddressOf Logo_MouseDown
        AddHandler Description.MouseDown, AddressOf Description_MouseDown
    End Sub

    Public Property _Channel() As String
        Get
            Return MyChannel
        End Get
        Set(ByVal value As String)
            MyChannel = value
        End Set
    End Property
    ''' <summary>
    ''' Shows the channel's logo and label (the lineup's "logo" and "label") over the picture.
    ''' </summary>
    Private Sub ChannelSplash_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.Visible Then Exit Sub
        NPR.Visible = True
        Me.Text = HDTV_Screen.Lineup.ChannelLabel(MyChannel)
        Description.Text = Me.Text & vbCrLf & HDTV_Screen.Lineup.ChannelDescription(MyChannel)
        Try
            Using wc As New System.Net.WebClient
                Logo.BackgroundImage = Image.FromStream(New IO.MemoryStream(wc.DownloadData(HDTV_Screen.Lineup.ChannelLogo(MyChannel))))
            End Using
        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub

    Private Sub ChannelSplash_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub NPR_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub Logo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    Private Sub Description_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
