' Stand-in for the webcast service host QuavoRix reads its XML from (the *webcast* / ServiceHost URLs in its
' settings). A small HttpListener server on 127.0.0.1 only; port from the command line (default 18080).
' Also the location service UsrGeoLocation asks (a fixed outside host): a web proxy on a second port of
' 127.0.0.1 (--proxy, default 18082) answers that host's GET http://<host>/<address>?xml from data/ and
' every other outside request with an error, passing nothing on.
' Serves the data files in data/ as XML with an inline schema (so empty answers still hold a table and
' columns keep their types), the guide laid out around the current time, song info, images and media
' stand-ins; keeps the DVR recordings and parental locks it is sent in memory, per account and device;
' and always refuses device authorization (a sign-in check).

    Public Module Program

        Public DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Public LockKey As String = "YOUR_DECRYPTION_KEY"
        Private ReadOnly Gate As New Object
        Private _adTurn As Integer

        Public Function Main(ByVal args() As String) As Integer
            Dim port As Integer = 18080, proxyPort As Integer = 18082
            For i As Integer = 0 To args.Length - 1
                If args(i) = "--lock-key" AndAlso i + 1 < args.Length Then
                    LockKey = args(i + 1)
                    i += 1
                ElseIf args(i) = "--proxy" AndAlso i + 1 < args.Length AndAlso Integer.TryParse(args(i + 1), proxyPort) Then
                    i += 1
                ElseIf Not Integer.TryParse(args(i), port) Then
                    Console.Error.WriteLine("usage: Webcast.exe [port] [--lock-key KEY] [--proxy PORT]")
                    Return 2
                End If
            Next
            ' Mono's HttpListener refuses a proxied request (its host is not the prefix's): a TcpListener takes them.
            Dim proxy As New Sockets.TcpListener(IPAddress.Loopback, proxyPort)
            proxy.Start()
            Dim proxying As New Threading.Thread(Sub()
                                                     Do
                                                         Proxied(proxy.AcceptTcpClient())
                                                     Loop
                                                 End Sub)
            proxying.IsBackground = True
            proxying.Start()
            Dim listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Console.WriteLine("webcast stand-in listening on http://127.0.0.1:" & port & "/")
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                Threading.ThreadPool.QueueUserWorkItem(Sub() Handle(ctx))
            Loop
        End Function

        Private Sub Handle(ByVal ctx As HttpListenerContext)
            Try
                SyncLock Gate
                    Route(ctx)
                End SyncLock
            Catch ex As Exception
                Console.Error.WriteLine(ctx.Request.RawUrl & ": " & ex.ToString())
                Try
                    Send(ctx, 500, "text/plain", Encoding.UTF8.GetBytes(ex.Message))
                Catch
                End Try
            End Try
        End Sub

        Private Sub Route(ByVal ctx As HttpListenerContext)
            Dim req As HttpListenerRequest = ctx.Request
            Dim p As String = Regex.Replace(req.Url.AbsolutePath, "/{2,}", "/").ToLowerInvariant()
            Dim q As Specialized.NameValueCollection = req.QueryString
            Dim host As String = req.Url.Authority
            Dim raw As String = Uri.UnescapeDataString(req.RawUrl)
            Console.WriteLine(req.HttpMethod & " " & req.RawUrl)

            If p = "/" Then
                Send(ctx, 200, "text/html", Encoding.UTF8.GetBytes("<html><body>webcast</body></html>"))
            ElseIf p.EndsWith("/channels.aspx") Then
                Reply(ctx, Lineup(host))
            ElseIf p.EndsWith("/guide.aspx") Then
                Reply(ctx, Schedule.Guide(host, DateTime.Now))
            ElseIf p.EndsWith("/antenna.aspx") Then
                Reply(ctx, Load("antenna", host))
            ElseIf p.EndsWith("/splashscreenads.aspx") Then
                Reply(ctx, SplashAds(host, DateTime.Today))
            ElseIf p.EndsWith("/guideads.aspx") Then
                Reply(ctx, GuideAds(host))
            ElseIf p.EndsWith("/xmlservice") OrElse p.Contains("wcmcinfo") Then
                Reply(ctx, Filter(Load("songinfo", host), "MusicWorkID", If(q("MusicWorkID"), "")))
            ElseIf p.Contains("authorizedevice") Then
                Reply(ctx, Refuse(q))
            ElseIf p.Contains("/account/") Then
                Dim t As DataTable = Store.Dvr(p.Substring(p.LastIndexOf("/"c) + 1), q, host)
                If t Is Nothing Then
                    Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("not found"))
                Else
                    Reply(ctx, t)
                End If
            ElseIf p.Contains("plockinterface") Then
                Reply(ctx, Store.ParentalLock(raw))
            ElseIf p.StartsWith("/images/") Then
                Send(ctx, 200, "image/png", Picture(Path.GetFileNameWithoutExtension(p)))
            ElseIf p.StartsWith("/media/") OrElse p.StartsWith("/tsbroadcast/") OrElse p.StartsWith("/ads/") OrElse p.StartsWith("/downloads/") Then
                Dim seconds As Integer = MediaDuration(p, host)
                If seconds > 0 Then ctx.Response.AddHeader("X-Content-Duration", seconds.ToString())
                Dim song As Integer = SongPlaying(p, host)
                If song > 0 Then ctx.Response.AddHeader("X-MusicWorkID", song.ToString())
                Send(ctx, 200, If(p.StartsWith("/ads/"), "text/html", "video/mp2t"), New Byte() {})
            Else
                Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("not found"))
            End If
        End Sub

        Private Sub Send(ByVal ctx As HttpListenerContext, ByVal status As Integer, ByVal type As String, ByVal body() As Byte)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = type
            ctx.Response.ContentLength64 = body.Length
            If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        End Sub

        Private Sub Reply(ByVal ctx As HttpListenerContext, ByVal table As DataTable)
            Send(ctx, 200, "text/xml; charset=utf-8", Xml(table))
        End Sub

        ' The table as XML with its schema.
        Private Function Xml(ByVal table As DataTable) As Byte()
            Dim ds As New DataSet(table.TableName & "s")
            ds.Tables.Add(table)
            Using ms As New MemoryStream()
                ds.WriteXml(ms, XmlWriteMode.WriteSchema)
                Return ms.ToArray()
            End Using
        End Function

        ' A request sent here as to a web proxy (its request line names the whole address): the location
        ' service's is answered with the asked address's location, any other with 502; nothing is passed on.
        Private Sub Proxied(ByVal client As Sockets.TcpClient)
            Try
                Using client
                    Dim stream As Sockets.NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream)
                    Dim line As String = reader.ReadLine()
                    Console.WriteLine("proxy: " & line)
                    Do While reader.ReadLine() <> ""
                    Loop
                    Dim url As Uri = Nothing
                    Dim status As String = "502 Bad Gateway", type As String = "text/plain"
                    Dim body() As Byte = Encoding.UTF8.GetBytes("no request leaves this machine")
                    If Uri.TryCreate(line.Split(" "c)(1), UriKind.Absolute, url) AndAlso url.Host = "api.wipmania.com" AndAlso url.Query = "?xml" Then
                        status = "200 OK"
                        type = "text/xml; charset=utf-8"
                        body = Xml(Locate(url.AbsolutePath.Trim("/"c), url.Authority))
                    End If
                    Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & type & vbCrLf &
                                                                 "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(body, 0, body.Length)
                End Using
            Catch ex As Exception
                Console.Error.WriteLine("proxy: " & ex.Message)
            End Try
        End Sub

        ' A data file's first table, typed, with {host}, {hostname} and {port} filled in.
        Public Function Load(ByVal name As String, ByVal host As String) As DataTable
            Dim ds As New DataSet()
            ds.ReadXml(Path.Combine(DataDir, name & ".xml"))
            Dim source As DataTable = ds.Tables(0)
            Dim hostname As String = host.Split(":"c)(0)
            Dim port As String = If(host.Contains(":"), host.Split(":"c)(1), "80")
            Dim t As New DataTable(source.TableName)
            For Each c As DataColumn In source.Columns
                t.Columns.Add(c.ColumnName, Typed(c.ColumnName))
            Next
            For Each r As DataRow In source.Rows
                Dim n As DataRow = t.NewRow()
                For Each c As DataColumn In source.Columns
                    Dim v As Object = r(c)
                    If TypeOf v Is String Then
                        Dim s As String = CStr(v).Replace("{host}", host).Replace("{hostname}", hostname).Replace("{port}", port)
                        v = If(s = "" AndAlso t.Columns(c.ColumnName).DataType IsNot GetType(String), DBNull.Value, CObj(s))
                    End If
                    n(c.ColumnName) = v
                Next
                t.Rows.Add(n)
            Next
            Return t
        End Function

        ' Column types by name; every other column is text.
        Public Function Typed(ByVal column As String) As Type
            Select Case column.ToLowerInvariant()
                Case "channel", "channelid", "broadcastid", "runtime", "duration", "id", "musicworkid", "mediaid", "position", "recordings"
                    Return GetType(Integer)
                Case "splash", "slow", "disablectls", "parental_advisory", "exists", "authorized", "unlocked", "saved"
                    Return GetType(Boolean)
                Case "bartop", "barbottom", "gb", "sizegb"
                    Return GetType(Decimal)
                Case "starttime", "recorded"
                    Return GetType(DateTime)
                Case Else
                    Return GetType(String)
            End Select
        End Function

        ' The rows whose column holds the value.
        Private Function Filter(ByVal t As DataTable, ByVal column As String, ByVal value As String) As DataTable
            For Each r As DataRow In t.Select()
                If Not String.Equals(Convert.ToString(r(column)), value, StringComparison.OrdinalIgnoreCase) Then r.Delete()
            Next
            t.AcceptChanges()
            Return t
        End Function

        ' The lineup, each channel's lock value encrypted as the client's WMCLockService.DecodeLock reads it
        ' (DES, the first 8 characters of the lock key).
        Public Function Lineup(ByVal host As String) As DataTable
            Dim t As DataTable = Load("channels", host)
            For Each r As DataRow In t.Rows
                r("lock") = EncryptLock(Convert.ToString(r("lock")))
            Next
            Return t
        End Function

        Private Function EncryptLock(ByVal value As String) As String
            Dim iv() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
            Dim key() As Byte = Encoding.UTF8.GetBytes(LockKey.Substring(0, Math.Min(8, LockKey.Length)))
            Using des As New Security.Cryptography.DESCryptoServiceProvider()
                Dim input() As Byte = Encoding.UTF8.GetBytes(value)
                Dim output() As Byte = des.CreateEncryptor(key, iv).TransformFinalBlock(input, 0, input.Length)
                Return Convert.ToBase64String(output)
            End Using
        End Function

        ' Sponsors whose run (start..end) includes the day.
        Private Function SplashAds(ByVal host As String, ByVal day As Date) As DataTable
            Dim t As DataTable = Load("splashscreenads", host)
            For Each r As DataRow In t.Select()
                If CDate(r("start")) > day OrElse CDate(r("end")) < day Then r.Delete()
            Next
            t.AcceptChanges()
            Return t
        End Function

        ' The guide ads in turn: each request puts the next ad first.
        Private Function GuideAds(ByVal host As String) As DataTable
            Dim t As DataTable = Load("guideads", host)
            If t.Rows.Count = 0 Then Return t
            Dim first As Integer = _adTurn Mod t.Rows.Count
            _adTurn += 1
            Dim turned As DataTable = t.Clone()
            For i As Integer = 0 To t.Rows.Count - 1
                turned.ImportRow(t.Rows((first + i) Mod t.Rows.Count))
            Next
            Return turned
        End Function

        ' A device authorization request is always refused.
        Private Function Refuse(ByVal q As Specialized.NameValueCollection) As DataTable
            Dim t As New DataTable("device")
            t.Columns.Add("deviceid", GetType(String))
            t.Columns.Add("account", GetType(String))
            t.Columns.Add("authorized", GetType(Boolean))
            t.Columns.Add("response", GetType(String))
            t.Columns.Add("reason", GetType(String))
            Dim device As String = If(q("deviceid"), If(q("serial"), If(q("mac"), "")))
            t.Rows.Add(device, If(q("account"), If(q("name"), "")), False, "NotAuthorized",
                       "This device is not registered to an active account.")
            Return t
        End Function

        ' The listed address's location, else the "*" row.
        Private Function Locate(ByVal ip As String, ByVal host As String) As DataTable
            Dim t As DataTable = Load("geolocation", host)
            Dim found As DataRow = t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CStr(r("ip")) = ip)
            If found Is Nothing Then found = t.Rows.Cast(Of DataRow)().First(Function(r) CStr(r("ip")) = "*")
            Dim one As DataTable = t.Clone()
            one.ImportRow(found)
            one.Rows(0)("ip") = ip
            one.Rows(0)("lastused") = DateTime.Now.ToString("s")
            Return one
        End Function

        ' The song a live music channel plays now: the song list in turn, four minutes each; 0 for others.
        Private Function SongPlaying(ByVal p As String, ByVal host As String) As Integer
            Dim id As Integer
            If Not p.StartsWith("/media/live/") OrElse Not Integer.TryParse(Path.GetFileNameWithoutExtension(p), id) Then Return 0
            Dim channel() As DataRow = Load("channels", host).Select("channel = " & id & " AND type = 'Music'")
            If channel.Length = 0 Then Return 0
            Dim songs As DataTable = Load("songinfo", host)
            If songs.Rows.Count = 0 Then Return 0
            Return CInt(songs.Rows(CInt(DateTime.Now.TimeOfDay.TotalMinutes) \ 4 Mod songs.Rows.Count)("MusicWorkID"))
        End Function

        ' Seconds of a media stand-in: a recording or a guide show; 0 for live channels.
        Private Function MediaDuration(ByVal p As String, ByVal host As String) As Integer
            Dim id As Integer
            If Not Integer.TryParse(Path.GetFileNameWithoutExtension(p), id) Then Return 0
            If p.StartsWith("/tsbroadcast/") Then Return Store.RecordingSeconds(id)
            If p.StartsWith("/media/show/") Then
                Dim show As DataRow = Schedule.Show(host, id)
                Return If(show Is Nothing, 0, CInt(show("duration")))
            End If
            Return 0
        End Function

        ' A small PNG with the name written on it (logos, album art, ad banners).
        Private Function Picture(ByVal name As String) As Byte()
            Using bmp As New Bitmap(320, 120), g As Graphics = Graphics.FromImage(bmp)
                Dim hue As Integer = Math.Abs(name.GetHashCode()) Mod 200
                g.Clear(Color.FromArgb(30, 40 + hue \ 2, 90 + hue \ 4))
                Using f As New Font(FontFamily.GenericSansSerif, 18, FontStyle.Bold)
                    g.DrawString(name.Replace("_", " "), f, Brushes.White, New RectangleF(8, 8, 304, 104))
                End Using
                Using ms As New MemoryStream()
                    bmp.Save(ms, Imaging.ImageFormat.Png)
                    Return ms.ToArray()
                End Using
            End Using
        End Function

    End Module

