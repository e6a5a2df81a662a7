''' <summary>
''' What the activation dialog shares: the licensing library of this installation, the client of
''' the licence web service, the folder of the protected application and the web proxy setup.
''' </summary>
Public Module modVar

    ''' <summary>
    ''' The folder of the protected application. License.txt and ProxySettings.txt are kept here, and
    ''' RunApplication starts Application_Exe from here.
    ''' </summary>
    Public mApplicationPath As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' The licensing library filechck.dll next to this program, as FillBundleDatas names it for the
    ''' current product.
    ''' </summary>
    Public oProductActivation As New clsProductActivation(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "filechck.dll"))

    Private mCA As New CA.ControlActivation

    ''' <summary>
    ''' The client of the licence web service. Its address follows oProductActivation.WebServiceURL,
    ''' which names the host only once nGetHostName has read it from the library.
    ''' </summary>
    Public ReadOnly Property oCA() As CA.ControlActivation
        Get
            mCA.Url = oProductActivation.WebServiceURL
            Return mCA
        End Get
    End Property

    ''' <summary>
    ''' Sends the service calls through the proxy held in oProductActivation (server name in
    ''' ProxyPort, port in PortNumber, credentials when a username is set). Without a proxy server
    ''' and port the client keeps its direct connection.
    ''' </summary>
    Public Sub SetupWebProxy(ByVal pCA As CA.ControlActivation)
        If oProductActivation.ProxyPort = "" Or oProductActivation.PortNumber <= 0 Then
            pCA.Proxy = Nothing
            Exit Sub
        End If

        Dim mProxy As New System.Net.WebProxy(oProductActivation.ProxyPort, oProductActivation.PortNumber)
        If oProductActivation.ProxyUsername <> "" Then
            mProxy.Credentials = New System.Net.NetworkCredential(oProductActivation.ProxyUsername, oProductActivation.ProxyPassword)
        End If
        pCA.Proxy = mProxy
    End Sub

    ''' <summary>
    ''' The host of the proxy this computer uses for the licence web service, or "Not Specified".
    ''' </summary>
    Public Function GetProxyServerName() As String
        Dim mProxy As Uri = GetSystemProxy()
        If mProxy Is Nothing Then Return "Not Specified"
        Return mProxy.Host
    End Function

    ''' <summary>
    ''' The port of the proxy this computer uses for the licence web service, or "Not Specified".
    ''' </summary>
    Public Function GetProxyServerPort() As String
        Dim mProxy As Uri = GetSystemProxy()
        If mProxy Is Nothing Then Return "Not Specified"
        Return mProxy.Port.ToString
    End Function

    Private Function GetSystemProxy() As Uri
        Dim mTarget As New Uri(oProductActivation.WebServiceURL)
        Dim mSystemProxy As System.Net.IWebProxy = System.Net.WebRequest.GetSystemWebProxy()
        If mSystemProxy Is Nothing OrElse mSystemProxy.IsBypassed(mTarget) Then Return Nothing
        Dim mProxy As Uri = mSystemProxy.GetProxy(mTarget)
        If mProxy Is Nothing OrElse mProxy = mTarget Then Return Nothing
        Return mProxy
    End Function

End Module
