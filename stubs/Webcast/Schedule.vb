' Part of the webcast service stand-in: the program guide. Each channel's show templates (data/guide.xml)
' repeat back to back from a fixed start, so the same show keeps the same broadcastid and time on every
' request; the guide holds the shows from two hours before now to a day after.
Public Module Schedule

    Private ReadOnly Epoch As New DateTime(2020, 1, 1)
    Private ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Public Function Guide(ByVal host As String, ByVal now As DateTime) As DataTable
        Dim start As DateTime = Epoch.AddMinutes(Math.Floor((now - Epoch).TotalMinutes / 30) * 30).AddHours(-2)
        Return Shows(host, -1, start, start.AddHours(26))
    End Function

    ' The show with this broadcastid, or Nothing.
    Public Function Show(ByVal host As String, ByVal broadcastid As Integer) As DataRow
        Dim start As DateTime = Epoch.AddMinutes((broadcastid \ 1000) * 30.0)
        Dim t As DataTable = Shows(host, broadcastid Mod 1000, start, start.AddMinutes(1))
        Return t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CInt(r("broadcastid")) = broadcastid)
    End Function

    ' The shows of one channel (or of every channel in the lineup, channel -1) that overlap from..until.
    Private Function Shows(ByVal host As String, ByVal channel As Integer, ByVal from As DateTime, ByVal until As DateTime) As DataTable
        Dim templates As DataTable = Load("guide", host)
        Dim t As New DataTable("show")
        For Each c As String In {"broadcastid", "channelid", "title", "episodetitle", "hexcolor", "starttime", "startdate", "startday",
                                 "starttimeint", "starttimestring", "runtime", "duration", "releaseyear", "tmsid", "filename",
                                 "field1", "field2", "field3", "field4", "field5", "field6", "field7", "field8", "rating", "mpaa"}
            t.Columns.Add(c, Typed(c))
        Next
        For Each ch As DataRow In Lineup(host).Rows
            Dim number As Integer = CInt(ch("channel"))
            If channel >= 0 AndAlso number <> channel Then Continue For
            Dim own() As DataRow = templates.Select("channelid = " & number)
            Dim cycle As Integer = own.Sum(Function(r) CInt(r("runtime")))
            If cycle <= 0 Then Continue For
            Dim minutes As Double = Math.Floor((from - Epoch).TotalMinutes / cycle) * cycle
            Dim i As Integer = 0
            Do While Epoch.AddMinutes(minutes) < until
                Dim tpl As DataRow = own(i)
                Dim runtime As Integer = CInt(tpl("runtime"))
                Dim starts As DateTime = Epoch.AddMinutes(minutes)
                If starts.AddMinutes(runtime) > from Then
                    Dim r As DataRow = t.NewRow()
                    Dim id As Integer = CInt(minutes / 30) * 1000 + number
                    For Each c As DataColumn In templates.Columns
                        If t.Columns.Contains(c.ColumnName) Then r(c.ColumnName) = tpl(c)
                    Next
                    r("broadcastid") = id
                    r("channelid") = number
                    r("starttime") = starts
                    r("startdate") = starts.ToString("MM/dd/yyyy", Inv)
                    r("startday") = starts.ToString("dddd", Inv)
                    r("starttimeint") = starts.ToString("HHmm", Inv)
                    r("starttimestring") = starts.ToString("h:mm tt", Inv)
                    r("runtime") = runtime
                    r("duration") = runtime * 60
                    r("filename") = "http://" & host & "/media/show/" & id & ".ts"
                    For Each c As DataColumn In t.Columns
                        If c.DataType Is GetType(String) AndAlso r.IsNull(c) Then r(c) = ""
                    Next
                    t.Rows.Add(r)
                End If
                minutes += runtime
                i = (i + 1) Mod own.Length
            Loop
        Next
        Return t
    End Function

End Module
