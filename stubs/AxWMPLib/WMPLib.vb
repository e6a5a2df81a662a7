' Stand-in for the WMPLib interop types the Windows Media Player control hands out: its play states, its
' controls (play/pause/stop/scan, a clock for the position), the media it has open and its settings.
' Nothing is decoded or shown. A media's duration is known only when an http server states it in the
' X-Content-Duration header (seconds; mms:// rolls over to http); otherwise it is 0, as for a live stream.
' Other X-Name headers of the stream are its attributes (getItemInfo("Name")).
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsScanReverse = 5
        wmppsBuffering = 6
        wmppsTransitioning = 9
    End Enum

    Public Class WMPControls
        Private Const ScanRate As Double = 5
        Private ReadOnly _player As AxWMPLib.AxWindowsMediaPlayer
        Private _position As Double
        Private _rate As Double
        Private _since As DateTime = DateTime.Now

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            _player = player
        End Sub

        Friend Sub Reset()
            Run(0, 0)
        End Sub

        Private Sub Run(ByVal position As Double, ByVal rate As Double)
            _position = position
            _rate = rate
            _since = DateTime.Now
        End Sub

        Public Sub play()
            If _player.URL = "" Then Return
            Select Case _player.playState
                Case WMPPlayState.wmppsPlaying, WMPPlayState.wmppsPaused, WMPPlayState.wmppsScanForward, WMPPlayState.wmppsScanReverse
                Case Else
                    Run(0, 0)
                    _player.OpenAndPlay()
            End Select
            Run(currentPosition, 1)
            _player.SetPlayState(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            If _player.URL = "" Then Return
            Run(currentPosition, 0)
            _player.SetPlayState(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            If _player.URL = "" Then Return
            Run(0, 0)
            _player.SetPlayState(WMPPlayState.wmppsStopped)
        End Sub

        Public Sub fastForward()
            If _player.URL = "" Then Return
            Run(currentPosition, ScanRate)
            _player.SetPlayState(WMPPlayState.wmppsScanForward)
        End Sub

        Public Sub fastReverse()
            If _player.URL = "" Then Return
            Run(currentPosition, -ScanRate)
            _player.SetPlayState(WMPPlayState.wmppsScanReverse)
        End Sub

        ' Seconds from the start of the media, moving with the play state's rate.
        Public Property currentPosition As Double
            Get
                Dim p As Double = _position + (DateTime.Now - _since).TotalSeconds * _rate
                Dim d As Double = If(_player.currentMedia Is Nothing, 0, _player.currentMedia.duration)
                If d > 0 AndAlso p > d Then p = d
                Return Math.Max(0, p)
            End Get
            Set(ByVal value As Double)
                Run(value, _rate)
                _position = currentPosition
            End Set
        End Property

        Public ReadOnly Property currentPositionString As String
            Get
                Return WMPMedia.TimeString(currentPosition)
            End Get
        End Property
    End Class

    Public Class WMPMedia
        Public ReadOnly Property name As String
        Public ReadOnly Property duration As Double
        Private ReadOnly _attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal url As String)
            Dim u As Uri = Nothing
            Dim path As String = url
            If Uri.TryCreate(url, UriKind.Absolute, u) AndAlso Not u.IsFile Then path = u.AbsolutePath
            name = IO.Path.GetFileNameWithoutExtension(path.Replace("\"c, "/"c).TrimEnd("/"c).Split("/"c).Last())
            ' An mms:// address rolls over to http on the same host and port, as the player does.
            If u IsNot Nothing AndAlso u.Scheme = "mms" Then u = New UriBuilder(u) With {.Scheme = Uri.UriSchemeHttp}.Uri
            If u IsNot Nothing AndAlso (u.Scheme = Uri.UriSchemeHttp OrElse u.Scheme = Uri.UriSchemeHttps) Then
                Try
                    Dim req = CType(Net.WebRequest.Create(u), Net.HttpWebRequest)
                    req.Method = "HEAD"
                    req.Timeout = 2000
                    Using resp = req.GetResponse()
                        Dim d As Double
                        If Double.TryParse(resp.Headers("X-Content-Duration"), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then duration = d
                        For Each key As String In resp.Headers.AllKeys
                            If key.StartsWith("X-", StringComparison.OrdinalIgnoreCase) Then _attributes(key.Substring(2)) = resp.Headers(key)
                        Next
                    End Using
                Catch ex As Exception
                    ' Unreachable or unknown: the duration stays 0.
                End Try
            End If
        End Sub

        Public ReadOnly Property durationString As String
            Get
                Return TimeString(duration)
            End Get
        End Property

        Public Function getItemInfo(ByVal bstrItemName As String) As String
            Return If(_attributes.ContainsKey(bstrItemName), _attributes(bstrItemName), "")
        End Function

        Friend Shared Function TimeString(ByVal seconds As Double) As String
            Dim t As TimeSpan = TimeSpan.FromSeconds(Math.Floor(seconds))
            If t.Hours > 0 Then Return String.Format("{0}:{1:00}:{2:00}", t.Hours, t.Minutes, t.Seconds)
            Return String.Format("{0:00}:{1:00}", t.Minutes, t.Seconds)
        End Function
    End Class

    Public Class WMPSettings
        Private _volume As Integer = 50

        Public Property mute As Boolean

        Public Property volume As Integer
            Get
                Return _volume
            End Get
            Set(ByVal value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property
    End Class

End Namespace
