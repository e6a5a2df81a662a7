' Part of the webcast service stand-in: the DVR interface (Account/<action>) and the parental lock interface.
' Recordings and locks are kept in memory for as long as the server runs, per account (name) and device
' (serial / device id).
Public Module Store

    Private Class Recording
        Public Id, BroadcastId, MediaId, ChannelId, Runtime, Duration, Position As Integer
        Public Account, Serial, Title, EpisodeTitle, Description, Rating As String
        Public Starts, Recorded As DateTime
    End Class

    Private Class Lock
        Public Id, ChannelId As Integer
        Public Account, Device As String
        Public Created As DateTime
    End Class

    Private ReadOnly Recordings As New List(Of Recording)
    Private ReadOnly Locks As New List(Of Lock)
    Private _nextRecording As Integer = 1
    Private _nextLock As Integer = 1
    Private Const GBPerHour As Decimal = 3D

    Private Function Table(ByVal name As String, ParamArray columns() As String) As DataTable
        Dim t As New DataTable(name)
        For Each c As String In columns
            t.Columns.Add(c, Typed(c))
        Next
        Return t
    End Function

    Private Function Number(ByVal value As String) As Integer
        Dim n As Integer
        Integer.TryParse(value, n)
        Return n
    End Function

    Public Function RecordingSeconds(ByVal id As Integer) As Integer
        Dim r As Recording = Recordings.FirstOrDefault(Function(x) x.Id = id)
        Return If(r Is Nothing, 0, r.Duration)
    End Function

    ' Account/<action>?...: recorddvr, checkdvr, getavailabledvrs, getdvrgb, deletedvr, deletedvrbybroadcast,
    ' savedvrpos. Nothing for an unknown action.
    Public Function Dvr(ByVal action As String, ByVal q As Specialized.NameValueCollection, ByVal host As String) As DataTable
        Dim account As String = If(q("name"), "")
        Dim serial As String = If(q("serial"), "")
        Dim mine As Func(Of Recording, Boolean) = Function(r) r.Account = account AndAlso r.Serial = serial
        Select Case action
            Case "recorddvr"
                Dim bid As Integer = Number(q("_broadcastid"))
                Dim t As DataTable = Table("result", "id", "broadcastid", "Exists")
                Dim rec As Recording = Recordings.FirstOrDefault(Function(r) mine(r) AndAlso r.BroadcastId = bid)
                If rec Is Nothing Then
                    Dim show As DataRow = Schedule.Show(host, bid)
                    If show IsNot Nothing Then
                        rec = New Recording With {.Id = _nextRecording, .Account = account, .Serial = serial, .BroadcastId = bid,
                            .MediaId = Number(Regex.Replace(CStr(show("tmsid")), "\D", "")), .ChannelId = CInt(show("channelid")),
                            .Title = CStr(show("title")), .EpisodeTitle = CStr(show("episodetitle")), .Description = CStr(show("field1")),
                            .Rating = CStr(show("rating")), .Starts = CDate(show("starttime")), .Runtime = CInt(show("runtime")),
                            .Duration = CInt(show("duration")), .Recorded = DateTime.Now}
                        _nextRecording += 1
                        Recordings.Add(rec)
                    End If
                End If
                t.Rows.Add(If(rec Is Nothing, 0, rec.Id), bid, rec IsNot Nothing)
                Return t
            Case "checkdvr"
                Dim bid As Integer = Number(q("_broadcastid"))
                Dim t As DataTable = Table("result", "broadcastid", "Exists")
                t.Rows.Add(bid, Recordings.Any(Function(r) mine(r) AndAlso r.BroadcastId = bid))
                Return t
            Case "getavailabledvrs"
                Dim t As DataTable = Table("recording", "id", "broadcastid", "mediaid", "title", "episodetitle", "description", "channelid",
                                           "starttime", "startdate", "runtime", "duration", "position", "rating", "url", "filename", "sizegb", "recorded")
                For Each r As Recording In Recordings.Where(mine)
                    t.Rows.Add(r.Id, r.BroadcastId, r.MediaId, r.Title, r.EpisodeTitle, r.Description, r.ChannelId, r.Starts,
                               r.Starts.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture), r.Runtime, r.Duration, r.Position,
                               r.Rating, "http://" & host & "/tsbroadcast/" & r.Id & ".ts", r.Serial & "\" & r.Id & ".ts",
                               Size(r), r.Recorded)
                Next
                Dim sort As String
                Select Case If(q("sort"), "").Trim().ToLowerInvariant()
                    Case "title" : sort = "title, starttime"
                    Case "channel" : sort = "channelid, starttime"
                    Case "", "date" : sort = "starttime"
                    Case Else
                        sort = q("sort")
                        If Not t.Columns.Contains(sort.Split(" "c)(0)) Then sort = "starttime"
                End Select
                Dim sorted As DataTable = t.Clone()
                For Each r As DataRow In t.Select("", sort)
                    sorted.ImportRow(r)
                Next
                Return sorted
            Case "getdvrgb"
                Dim t As DataTable = Table("space", "account", "serial", "recordings", "GB")
                Dim own As List(Of Recording) = Recordings.Where(mine).ToList()
                t.Rows.Add(account, serial, own.Count, own.Sum(Function(r) Size(r)))
                Return t
            Case "deletedvr"
                Dim id As Integer = Number(q("id"))
                Dim t As DataTable = Table("result", "id", "Exists")
                t.Rows.Add(id, Recordings.RemoveAll(Function(r) r.Id = id) > 0)
                Return t
            Case "deletedvrbybroadcast"
                Dim bid As Integer = Number(q("_id"))
                Dim t As DataTable = Table("result", "broadcastid", "Exists")
                t.Rows.Add(bid, Recordings.RemoveAll(Function(r) mine(r) AndAlso r.BroadcastId = bid) > 0)
                Return t
            Case "savedvrpos"
                Dim id As Integer = Number(q("id"))
                Dim rec As Recording = Recordings.FirstOrDefault(Function(r) r.Id = id)
                If rec IsNot Nothing Then
                    rec.Position = Number(q("_current"))
                    If Number(q("_duration")) > 0 Then rec.Duration = Number(q("_duration"))
                End If
                Dim t As DataTable = Table("result", "saved", "id", "position")
                t.Rows.Add(CStr(rec IsNot Nothing), id, If(rec Is Nothing, 0, rec.Position))
                Return t
            Case Else
                Return Nothing
        End Select
    End Function

    Private Function Size(ByVal r As Recording) As Decimal
        Return Math.Round(r.Duration / 3600D * GBPerHour, 2)
    End Function

    ' The parental lock interface. The request's URL is read for account (or name), deviceid (or userid,
    ' serial), channelid and id (or plockid): with a channel it sets that channel's lock, with only an id it
    ' removes that lock, otherwise it lists the account's and device's locks.
    Public Function ParentalLock(ByVal url As String) As DataTable
        Dim account As String = Find(url, "(?:account|name)=([^&?;/]*)")
        Dim device As String = Find(url, "(?:deviceid|userid|serial|device)=(\d+)")
        Dim channel As String = Find(url, "channel_?id=(\d+)")
        Dim id As String = Find(url, "(?<!channel_?|device|user|serial)(?:plock)?id=(\d+)")
        Dim t As DataTable = Table("plock", "id", "channelid", "account", "deviceid", "created", "unlocked")
        If channel <> "" AndAlso url.IndexOf("unlock", StringComparison.OrdinalIgnoreCase) < 0 Then
            Dim ch As Integer = Number(channel)
            Dim l As Lock = Locks.FirstOrDefault(Function(x) x.Account = account AndAlso x.Device = device AndAlso x.ChannelId = ch)
            If l Is Nothing Then
                l = New Lock With {.Id = _nextLock, .ChannelId = ch, .Account = account, .Device = device, .Created = DateTime.Now}
                _nextLock += 1
                Locks.Add(l)
            End If
            t.Rows.Add(l.Id, l.ChannelId, l.Account, l.Device, l.Created.ToString("s"), False)
        ElseIf id <> "" Then
            Dim n As Integer = Number(id)
            For Each l As Lock In Locks.Where(Function(x) x.Id = n).ToList()
                Locks.Remove(l)
                t.Rows.Add(l.Id, l.ChannelId, l.Account, l.Device, l.Created.ToString("s"), True)
            Next
        Else
            For Each l As Lock In Locks.Where(Function(x) x.Account = account AndAlso x.Device = device)
                t.Rows.Add(l.Id, l.ChannelId, l.Account, l.Device, l.Created.ToString("s"), False)
            Next
        End If
        Return t
    End Function

    Private Function Find(ByVal text As String, ByVal pattern As String) As String
        Dim m As Match = Regex.Match(text, pattern, RegexOptions.IgnoreCase)
        Return If(m.Success, m.Groups(1).Value, "")
    End Function

End Module
