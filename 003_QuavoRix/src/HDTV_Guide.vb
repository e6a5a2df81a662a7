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
            MyGuide.Width = Parent.Width
            AdBox.Height = CInt(Me.Height * 0.15)

            Dim ds As New DataSet

            Try
                Dim sDataLocation As String = My.Settings.GuideAds.Replace("<%host%>", My.Settings.ServiceHost)
                ds.ReadXml(sDataLocation)
                ' A duplicate value in the first column makes this throw. The inner Catch ignores
                ' it, and the rows already read stay usable.
                ds.Tables(0).Constraints.Add("PrimaryKey", ds.Tables(0).Columns(0), True)
            Catch ex As Exception

            Finally

            End Try
            ' If the feed could not be read there is no table, so this throws. The outer Catch
            ' logs it, and the previous banner stays shown.
            AdBox.Tag = ds.Tables(0).Rows(0).Item("url")
            Dim sAdURL As String = CStr(ds.Tables(0).Rows(0).Item("image"))
            LoadGuideAd(AdBox, sAdURL)
        Catch ex As Exception
            ErrorLog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        Finally

        End Try

    End Sub

    Public Function RecordIcon(ByVal _mediaheight As Integer) As Image
        Try
            Dim mythumbcallback As New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)

            Dim oldwidth As Integer = My.Resources.HunchDVRSymbol.Width
            Dim oldheight As Integer = My.Resources.HunchDVRSymbol.Height
            ' The icon is 40% of the media height, and its width is scaled to keep its shape.
            ' Height 100 on a 60x30 icon gives 80x40.
            Dim newheight As Integer = CInt(_mediaheight * 0.4)
            Dim multiply As Decimal = CDec(newheight / oldheight)
            Dim newwidth As Integer = Convert.ToInt32(multiply * oldwidth)

            Return My.Resources.HunchDVRSymbol.GetThumbnailImage(newwidth, newheight, mythumbcallback, IntPtr.Zero)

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

            Dim client As New System.Net.WebClient()
            Dim ms As New System.IO.MemoryStream(client.DownloadData(updatedURL))
            ' The stream is left open because an image made by Image.FromStream needs its stream
            ' for as long as the image lives.
            pb.BackgroundImage = Image.FromStream(ms)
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
        Else
            AdTimer1.Stop()
            AdTimer1.Enabled = False
        End If
    End Sub

End Class
