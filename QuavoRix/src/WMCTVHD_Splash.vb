Imports System.Net
Imports Microsoft.Win32
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Security

Partial Public NotInheritable Class WMCTVHD_Splash

    Protected _log As New ErrorLogger
    Protected _increment As Integer
#Region "Splash"

    Public GotSponsor As Boolean
 
    Public GotAntenna As Boolean
    Public GotMac As Boolean
    Public GotIP As Boolean

    Public Initialized As Boolean

    Public _checker As New CheckLicense

    Public Function WebConnectionAvailable() As Boolean

        Try

            Dim myUri As New Uri(My.Resources.site_works)
            Dim myWebRequest As WebRequest = WebRequest.Create(myUri)
            ' Fifteen-second limit; a timeout, like any other failure, ends in the catch and
            ' returns False.
            myWebRequest.Timeout = 15000
            Dim myWebResponse As WebResponse = myWebRequest.GetResponse()

            myWebResponse.Close()
            myWebRequest = Nothing

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub WMCTVHD_Splash_Load(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles Me.Load

        If WebConnectionAvailable() Then GetSponsor()
        GetAddresses()
        GetLocation()
        GetAntenna()
        CheckMyLicense()

    End Sub

    ''' <summary>
    ''' The licence check: asks the service host's AccountURL whether this device (account, serial
    ''' and MAC address) is authorized and keeps the reply in _checker. Only the reply "Authorized"
    ''' lets the program go on; any other reply, or none, leaves DeviceOk False and shows
    ''' DeviceNotAuthorized with HowToRegisterDevice instead.
    ''' </summary>
    Public Sub CheckMyLicense()

        Try

            Dim reply As New DataSet
            reply.ReadXml(My.Settings.AccountURL.Replace(My.Resources.replace, My.Settings.ServiceHost) & _
                          "?account=" & Uri.EscapeDataString(My.Settings.Account) & "&serial=" & My.Settings.DeviceID & _
                          "&mac=" & Uri.EscapeDataString(My.Settings.MACID))

            With reply.Tables(0).Rows(0)
                _checker.Response = .Item("response")
                _checker.Reason = .Item("reason")
            End With

        Catch ex As Exception

            _checker.Response = Nothing
            _checker.Reason = ex.Message
            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        End Try

        My.Settings.DeviceOk = (_checker.Response = "Authorized")
        My.Settings.DeviceStatus = _checker.Reason
        Initialized = My.Settings.DeviceOk

        If Not Initialized Then
            DeviceNotAuthorized.UNAX.Text = _checker.Reason
            DeviceNotAuthorized.TopMost = True
            DeviceNotAuthorized.StartPosition = FormStartPosition.CenterScreen
            DeviceNotAuthorized.Show()
            HowToRegisterDevice.Show()
        End If

    End Sub

    ''' <summary>
    ''' Keeps the MAC and IPv4 address of the first working network card in My.Settings.
    ''' </summary>
    Public Sub GetAddresses()

        Try

            For Each nic As NetworkInformation.NetworkInterface In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
                If nic.OperationalStatus = NetworkInformation.OperationalStatus.Up AndAlso _
                   nic.NetworkInterfaceType <> NetworkInformation.NetworkInterfaceType.Loopback Then
                    My.Settings.MACID = nic.GetPhysicalAddress.ToString
                    GotMac = True
                    For Each address As NetworkInformation.UnicastIPAddressInformation In nic.GetIPProperties.UnicastAddresses
                        If address.Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                            My.Settings.IPAddress = address.Address.ToString
                            GotIP = True
                        End If
                    Next
                    Exit For
                End If
            Next

        Catch ex As Exception

            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        End Try

    End Sub

    ''' <summary>
    ''' Keeps where this machine's address is (UsrGeoLocation) in the My* location settings; MyState
    ''' is the region channel up/down keeps local channels to. A failed lookup is logged and keeps
    ''' the settings as they were.
    ''' </summary>
    Public Sub GetLocation()

        Try

            Dim geo As New UsrGeoLocation
            My.Settings.MyCity = geo.City
            My.Settings.MyCountry = geo.Country
            My.Settings.MyState = geo.StateAbbrev
            My.Settings.MyLattitude = geo.Latitude
            My.Settings.MyLongitude = geo.Longitude
            My.Settings.MyCoords = geo.Latitude & "," & geo.Longitude

        Catch ex As Exception

            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the broadcast address and port (the *broadcast* and *port* of TargetHost) from the
    ''' service host's Antenna list.
    ''' </summary>
    Public Sub GetAntenna()

        Try

            Dim antenna As New DataSet
            antenna.ReadXml(My.Settings.Antenna.Replace(My.Resources.replace, My.Settings.ServiceHost))

            With antenna.Tables(0).Rows(0)
                My.Settings.BroadcastIP = .Item("BroadcastIP")
                My.Settings.BroadcastPort = .Item("BroadcastPort")
            End With

            GotAntenna = True

        Catch ex As Exception

            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        End Try

    End Sub


    Public Sub GetSponsor()

        Dim SplashAds As New DataSet
        Dim ws As String
        Dim sp As String

        Try


            ws = My.Settings.SplashAd.Replace(My.Resources.replace, My.Settings.ServiceHost)

            SplashAds.ReadXml(ws)

            ' Duplicate values in the first column make this throw, so the label keeps its
            ' designer text.
            SplashAds.Tables(0).Constraints.Add("Id_Constraint", SplashAds.Tables(0).Columns(0), True)

            ' Only the first row is read; an empty table throws and is logged.
            With SplashAds.Tables(0).Rows(0)

                sp = .Item(My.Resources.lbl_sponsor)

            End With

            lbl_sponsor.Text = sp

            ' Set only when the label was updated; any failure leaves it False.
            GotSponsor = True

        Catch ex As Exception

            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        End Try
    End Sub
#End Region
End Class
