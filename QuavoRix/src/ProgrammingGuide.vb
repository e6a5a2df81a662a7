''' <summary>
''' Loads a broadcast program guide from an XML listing and answers lookups on it by broadcast id or
''' by channel. Loaddata reads the listing into a clone of XMLProgGuide, swaps it in, puts a primary
''' key on the first column, then copies the first table into GuideData. The start time and runtime
''' lookups use GuideData's key through Rows.Find, while ShowColor and ByChannel query XMLProgGuide
''' through GetGuide. ShowColor reloads first; the others use whatever the last load left. Failures
''' mostly end in a fallback value or Nothing, some after logging through ErrorLogger.
''' </summary>
Public Class ProgrammingGuide

    ''' <summary>
    ''' Holds the most recently read listing. Each successful Loaddata assigns a new DataSet here
    ''' rather than filling this one, so a reference taken earlier keeps the older listing.
    ''' </summary>
    Public XMLProgGuide As New DataSet
    ''' <summary>
    ''' Starts as the BuildTable schema, but every successful Loaddata replaces it with a copy of
    ''' the loaded table, columns included. A Loaddata that can't read the listing keeps it.
    ''' </summary>
    Public GuideData As New DataTable

    ''' <summary>
    ''' The default schema is set first so GuideData has columns and a broadcastid key even if the
    ''' listing can't be read. Any exception from Loaddata, such as a listing with no tables, is
    ''' swallowed here and leaves what was set before it.
    ''' </summary>
    Public Sub New()
        Try
            GuideData = BuildTable()
            Loaddata()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads and replaces the same DataSet as XMLProgGuide. Setting it changes what ByChannel
    ''' queries but leaves GuideData, and so the id lookups, as they are until the next Loaddata.
    ''' </summary>
    Public Property GetGuide As DataSet
        Get
            Return XMLProgGuide
        End Get
        Set(ByVal value As DataSet)
            XMLProgGuide = value
        End Set
    End Property

    ''' <summary>
    ''' Picks an hour offset by matching words in the lowercased local time-zone display name. The
    ''' first match wins, so the order of checks matters. The farther west the zone, the more hours
    ''' come off: a Central zone turns 20:00 into 18:00, a Pacific one into 16:00.
    ''' </summary>
    Public Function LocalDateTime(ByVal _time As Date) As Date
        Try
            Dim otime As Date
            ' DisplayName reads like "(UTC-06:00) Central Time (US & Canada)", so lowercasing lets
            ' the plain Contains checks match it.
            Dim otimezone As String = LCase(TimeZoneInfo.Local.DisplayName)

            If otimezone.Contains("central") Then
                otime = DateAdd(DateInterval.Hour, -2, _time)
            ElseIf otimezone.Contains("mountain") = True Then
                otime = DateAdd(DateInterval.Hour, -3, _time)
            ElseIf otimezone.Contains("eastern") = True Then
                otime = DateAdd(DateInterval.Hour, -1, _time)
            ElseIf otimezone.Contains("pacific") = True Then
                otime = DateAdd(DateInterval.Hour, -4, _time)
            ElseIf otimezone.ToCharArray.Contains("e"c) Then
                otime = _time
            End If

            Return otime
        Catch ex As Exception
            ' Nothing for a Date is its default value, midnight of 1/1/0001, not a null.
            Return Nothing
        End Try
    End Function

    Public Sub Loaddata()
        'Reads the program guide XML into the system dataset (XMLProgGuide)
        Try

            ' The clone keeps the tables but not the rows, so a reload does not stack a second copy
            ' of the listing, and a listing that can't be read leaves the one before in place.
            Dim listing As DataSet = XMLProgGuide.Clone()

            ' Points the ProgramGuide setting's *webcast* placeholder at the configured webcast host
            ' before reading.
            Dim proguide As String = My.Settings.ProgramGuide.Replace(My.Resources.replace, My.Settings.WebcastIP)

            listing.ReadXml(proguide)
            XMLProgGuide = listing

        Catch ex As Exception
            Exit Sub
        End Try


        Try
            ' Add with True makes the first column the primary key under the name broadcastid. It
            ' throws, and the table stays without a new key, if that column has duplicates or
            ' nulls. On a reload the clone already carries the constraint, so the name clashes and
            ' the existing key stays.
            XMLProgGuide.Tables(0).Constraints.Add("broadcastid", XMLProgGuide.Tables(0).Columns(0), True)
        Catch ex As Exception

        End Try

        ' Copy gives GuideData its own rows and schema, including the key. It sits outside any
        ' Try, so a listing read with no tables throws here.
        GuideData = XMLProgGuide.Tables(0).Copy

    End Sub

    Public Function ShowColor(ByVal _broadcastid As Integer) As String
        ' The listing is reread on every call. If the read fails, the previous listing is queried.
        Loaddata()
        'Select data and determine if column has color and return color
        Try
            Dim ohexcolor As String = Nothing
            Dim orows() As DataRow = GetGuide.Tables(0).Select("broadcastid = " & _broadcastid & " ")
            Dim orow As DataRow
            ' When several rows share the id, the loop keeps the last one's color, and with no
            ' match it returns Nothing. A DBNull hexcolor can't convert to String, so it lands in
            ' the catch, is logged and returns Nothing.
            For i As Integer = 0 To orows.Length - 1
                orow = orows(i)
                ohexcolor = orow("hexcolor")
            Next
            Return ohexcolor
        Catch ex As Exception
            Dim olog As New ErrorLogger
            olog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " Version " + Application.ProductVersion)
            Return Nothing
        End Try
    End Function

    Public Function BroadcastDateAndTimeByID(ByVal _id As Integer) As Date
        Try
            ' Find needs GuideData to have a primary key and returns Nothing for an unknown id, so
            ' a missing key or id throws and the catch answers with a fixed placeholder date. The
            ' starttime text converts to Date implicitly, so text that doesn't parse also ends in
            ' the placeholder.
            Return GuideData.Rows.Find(_id).Item("starttime")
        Catch ex As Exception
            Return CDate("01/01/01 12:01 AM")
        End Try
    End Function

    Public Function Runtime(ByVal _id As Integer) As Integer
        Try
            ' The runtime value converts implicitly, so "45" gives 45. An unknown id, a missing
            ' key or non-numeric text gives 0.
            Return GuideData.Rows.Find(_id).Item("runtime")
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns one channel's shows sorted by start time in a table of their own (GuideData keeps
    ''' every show), or Nothing when the channel has none or an error occurs.
    ''' </summary>
    Public Function ByChannel(ByVal _channelid As String) As DataTable
        Try
            Dim clone As New DataTable
            ' Clone copies GuideData's columns and key but no rows, so the result has the schema
            ' of the last load, or BuildTable's if no load succeeded.
            clone = Me.GuideData.Clone
            Try
                clone.Rows.Clear()
            Catch myex As Exception
                Dim olog As New ErrorLogger
                olog.WriteToErrorLog(myex.ToString, myex.StackTrace.ToString, Application.ProductName & " Version " & Application.ProductVersion)
            End Try

            Dim firstrecord As Boolean = True
            Dim dr As DataRow
            ' Rows come from the loaded listing rather than GuideData and are already ordered by
            ' starttime, so the result keeps that order.
            For Each row As DataRow In GetGuide.Tables(0).Select("channelid = " & _channelid & " ", "starttime ASC")

                dr = clone.NewRow
                dr("broadcastid") = row("broadcastid")
                dr("channelid") = row("channelid")
                dr("title") = row("title")
                dr("hexcolor") = row("hexcolor")
                ' starttime feeds both starttimeint here and starttimestring below. Any of these
                ' direct copies throws if either table lacks the column, and the whole call then
                ' returns Nothing.
                dr("starttimeint") = row("starttime")
                dr("startdate") = row("startdate")
                dr("runtime") = row("runtime")
                dr("startday") = row("startday")
                dr("releaseyear") = row("releaseyear")
                dr("duration") = row("duration")
                dr("tmsid") = row("tmsid")
                dr("filename") = row("filename")
                dr("field1") = row("field1")
                dr("field2") = row("field2")
                dr("field3") = row("field3")
                dr("field4") = row("field4")
                dr("field5") = row("field5")
                dr("field6") = row("field6")

                ' episodetitle and mpaa are copied inside their own Try, so a listing without them
                ' still yields the row with those cells left empty.
                Try
                    dr("episodetitle") = row("episodetitle")
                Catch ex As Exception

                End Try

                dr("rating") = row("rating")

                Try
                    dr("mpaa") = row("mpaa")
                Catch myex As Exception

                End Try

                dr("starttimestring") = row("starttime")
                dr("field7") = row("field7")
                dr("field8") = row("field8")

                ' Adding checks the clone's constraints. With a broadcastid key, two source rows
                ' with one id throw here and the call returns Nothing.
                clone.Rows.Add(dr)
                firstrecord = False

            Next

            ' firstrecord stays True only when Select matched nothing, which turns an empty
            ' channel into Nothing rather than an empty table.
            If firstrecord = True Then
                Return Nothing
            End If

            Return clone
        Catch ex As Exception
            Dim olog As New ErrorLogger
            olog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " Version " + Application.ProductVersion)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Defines the default guide schema, a table named Programguide whose broadcastid is an Int32
    ''' primary key and whose other columns hold text. On any error it logs and returns Nothing,
    ''' which the constructor then stores in GuideData.
    ''' </summary>
    Public Function BuildTable() As Data.DataTable

        Try
            Dim ProgramGuideTable As New DataTable("Programguide")

            Dim ProgramGuideColumn As New DataColumn("broadcastid")
            ProgramGuideColumn.DataType = Type.GetType("System.Int32")
            ProgramGuideColumn.ReadOnly = False
            ProgramGuideTable.Columns.Add(ProgramGuideColumn)
            ' The key set here is what lets Rows.Find work on GuideData before any listing loads.
            ProgramGuideTable.PrimaryKey = {ProgramGuideTable.Columns("broadcastid")}

            Dim ChannelID As New DataColumn("channelid")
            ChannelID.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(ChannelID)

            Dim startdate As New DataColumn("startdate")
            startdate.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(startdate)

            Dim starttime As New DataColumn("starttime")
            starttime.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(starttime)

            Dim desc As New DataColumn("title")
            desc.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(desc)

            Dim starttimeint As New DataColumn("starttimeint")
            starttimeint.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(starttimeint)

            Dim startyear As New DataColumn("startyear")
            startyear.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(startyear)

            Dim startmonth As New DataColumn("startmonth")
            startmonth.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(startmonth)

            Dim startday As New DataColumn("startday")
            startday.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(startday)

            Dim runtime As New DataColumn("runtime")
            runtime.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(runtime)

            Dim US As New DataColumn("US")
            US.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(US)

            Dim hexcolor As New DataColumn("hexcolor")
            hexcolor.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(hexcolor)

            Dim episodetitle As New DataColumn("episodetitle")
            episodetitle.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(episodetitle)

            Dim releaseyear As New DataColumn("releaseyear")
            US.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(releaseyear)

            Dim length As New DataColumn("length")
            length.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(length)

            Dim showtype As New DataColumn("showtype")
            showtype.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(showtype)

            Dim actualtime As New DataColumn("actualtime")
            actualtime.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(actualtime)

            Dim listings As New DataColumn("listings")
            listings.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(listings)

            Dim channelname As New DataColumn("channelname")
            channelname.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(channelname)

            Dim rating As New DataColumn("rating")
            rating.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(rating)

            Dim page As New DataColumn("page")
            page.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(page)

            Dim hexcoloronair As New DataColumn("hexcoloronair")
            hexcoloronair.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(hexcoloronair)

            Dim CATEGORY As New DataColumn("CATEGORY")
            CATEGORY.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(CATEGORY)

            Dim lineup As New DataColumn("lineup")
            lineup.DataType = Type.GetType("System.String")
            ProgramGuideTable.Columns.Add(lineup)

            Return ProgramGuideTable
        Catch ex As Exception
            Dim olog As New ErrorLogger
            olog.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " Version " + Application.ProductVersion)
            Return Nothing
        End Try
    End Function

End Class
