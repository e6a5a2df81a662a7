Imports System.Net
Imports Microsoft.Win32
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Security

Partial Public NotInheritable Class WMCTVHD_Splash

    Protected _log As New ErrorLogger
    Protected _increment As Integer
#Region "EMBEDDED SCRIPT - WMCTVHD_Splash.vb: Splash"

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

        Finally

        End Try

    End Function

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub WMCTVHD_Splash_Load(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles Me.Load

        CheckMyLicense()

    End Sub


    Public Sub GetSponsor()

        Dim Strings As New DataSet
        Dim ws As String
        Dim sp As String

        Try


            ws = My.Settings.SplashAd.Replace(My.Resources.replace, My.Settings.ServiceHost)

            Strings.ReadXml(ws)

            ' Duplicate values in the first column make this throw, so the label keeps its
            ' designer text.
            Strings.Tables(0).Constraints.Add("Id_Constraint", Strings.Tables(0).Columns(0), True)

            ' Only the first row is read; an empty table throws and is logged.
            With Strings.Tables(0).Rows(0)

                sp = .Item(My.Resources.lbl_sponsor)

            End With

            lbl_sponsor.Text = sp

            ' Set only when the label was updated; any failure leaves it False.
            GotSponsor = True

        Catch ex As Exception

            _log.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)

        Finally


        End Try
    End Sub
#End Region
End Class
