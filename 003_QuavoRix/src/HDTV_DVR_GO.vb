Partial Public Class HDTV_DVR_GO

    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, since the controls are created there.
        AddHandler Me.VisibleChanged, AddressOf HDTV_DVR_GO_VisibleChanged
        AddHandler btn0.MouseDown, AddressOf btn0_MouseDown
        AddHandler btn2.MouseDown, AddressOf btn2_MouseDown
        AddHandler btn1.MouseDown, AddressOf btn1_MouseDown
        AddHandler _description.MouseDown, AddressOf _description_MouseDown
        AddHandler _mediaart.MouseDown, AddressOf _mediaart_MouseDown
        AddHandler DVRGoMenu.MouseDown, AddressOf DVRGoMenu_MouseDown
        AddHandler DVRGOFrame.MouseDown, AddressOf DVRGOFrame_MouseDown
        AddHandler btn3.MouseDown, AddressOf btn3_MouseDown
        AddHandler Panel1.MouseDown, AddressOf Panel1_MouseDown
        AddHandler _Progress.MouseDown, AddressOf _Progress_MouseDown
        AddHandler DVR_Header.MouseDown, AddressOf DVR_Header_MouseDown
        AddHandler DiskArray.MouseDown, AddressOf DiskArray_MouseDown
    End Sub

    ''' <summary>
    ''' Returns True only when the download and decode both succeed. Any failure is logged and
    ''' returns False, and pb keeps its previous image.
    ''' </summary>
    Public Function LoadMediaArt(ByVal pb As PictureBox, ByVal ImageURL As String) As Boolean
        Try
            Dim m_SD As String = Trim(ImageURL)
            Dim iso As System.IO.MemoryStream
            Dim wc As System.Net.WebClient
            Dim bytes As Byte()

            If Not m_SD.ToLower.StartsWith("http://") Then
                m_SD = My.Resources.SDS_HTTP_URL & m_SD
            End If


            wc = New System.Net.WebClient
            bytes = wc.DownloadData(m_SD)
            ' Left open on purpose, because an Image from FromStream needs its stream for as long
            ' as the image lives.
            iso = New System.IO.MemoryStream(bytes)

            pb.Image = Image.FromStream(iso)
            pb.SizeMode = PictureBoxSizeMode.StretchImage

            LoadMediaArt = True

        Catch ex As Exception
            Dim eLog As New ErrorLogger
            eLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & My.Resources.SENDFILE_LATEST_APP_VERSION & Application.ProductVersion)

            LoadMediaArt = False
        End Try

    End Function


    ''' <summary>
    ''' Puts all four menu labels back to the off image and white text. Any error here is ignored.
    ''' </summary>
    Public Sub ResetControls()
        Dim ex As Exception
        Try
            Me.btn0.BackColor = Color.Transparent
            Me.btn0.BackgroundImage = My.Resources.mainmenu_off
            Me.btn0.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn0.ForeColor = Color.White

            Me.btn1.BackColor = Color.Transparent
            Me.btn1.BackgroundImage = My.Resources.mainmenu_off
            Me.btn1.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn1.ForeColor = Color.White

            Me.btn2.BackColor = Color.Transparent
            Me.btn2.BackgroundImage = My.Resources.mainmenu_off
            Me.btn2.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn2.ForeColor = Color.White

            Me.btn3.BackColor = Color.Transparent
            Me.btn3.BackgroundImage = My.Resources.mainmenu_off
            Me.btn3.BackgroundImageLayout = ImageLayout.Stretch
            Me.btn3.ForeColor = Color.White

        Catch ex
        End Try
    End Sub

End Class
