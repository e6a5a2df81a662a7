Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Security
Imports System.Security.Permissions

''' <summary>
''' Keeps one SQL Server Compact connection to the recordings database and uses it for inserts,
''' deletes and queries on the dvr table. Separately, signal, Lock and Active read one column each
''' from the row that matches a key in the first table of MediaSource.
''' </summary>
Public Class DVRService

    ''' <summary>
    ''' Add and Delete open this shared connection only when it is closed and close it again
    ''' afterwards, so it normally sits closed between calls. The two query methods leave opening
    ''' and closing to the data adapter, which opens a closed connection for Fill and closes it
    ''' again.
    ''' </summary>
    Protected ActiveConnection As SqlCeConnection
    Protected ActiveUser As String
    Protected ActiveHost As String

    ''' <summary>
    ''' Backing field for Identity; no other method in this class reads it.
    ''' </summary>
    Protected SelectedDVR As Integer

    ''' <summary>
    ''' Construction never throws, because every exception from these steps is caught and dropped.
    ''' If a step fails, the fields set after it keep their defaults.
    ''' </summary>
    Sub New()
        Try
            ActiveUser = Ⴄ.Ⴜ(2032324528)
            ActiveHost = My.Settings.IPAddress
            ActiveConnection = New SqlCeConnection(My.Settings.DVRConnect)
            ' Must come after ActiveConnection is assigned, because CreateTables finds its schema
            ' file through the connection's DataSource.
            CreateTables()
        Catch Err As Exception
        End Try
    End Sub

    ' The database's tables come from the schema shipped beside it (DS001.sql); tables already there stay.
    Private Sub CreateTables()
        ' The schema path is the directory of the database file named in the connection string,
        ' joined with DS001.sql. The whole file is sent as the text of a single command.
        Dim cmd As New SqlCeCommand(File.ReadAllText(Path.Combine(Path.GetDirectoryName(ActiveConnection.DataSource), "DS001.sql")), ActiveConnection)
        ActiveConnection.Open()
        cmd.ExecuteNonQuery()
        ActiveConnection.Close()
    End Sub

   
    ''' <summary>
    ''' signal, Lock and Active look rows up with Rows.Find on Tables(0), so that table needs a
    ''' primary key. Without one, Find throws; with one, a key that matches no row makes Find return
    ''' Nothing, and the following Item call then fails. In both cases the method's catch block
    ''' handles it.
    ''' </summary>
    Public MediaSource As New DataSet

    Public Property GetMedia() As DataSet
        Get
            Return MediaSource
        End Get
        Set(ByVal value As DataSet)
            MediaSource = value
        End Set
    End Property

    ''' <summary>
    ''' Finds the row whose primary key equals _signal and converts one of its columns to Integer
    ''' with CInt. A missing row, a missing table or a value CInt cannot convert all lead to the
    ''' same path: the error is logged and a fallback value is returned.
    ''' </summary>
    Public Function signal(ByVal _signal As Integer) As Integer
        Try
            Return CInt( _
                GetMedia.Tables(0).Rows.Find(_signal) _
                    .Item(ႨႭ.ႨႣ(2032324543)))

        Catch Err As Exception
            ' The log entry carries the exception text, its stack trace, and a title built from
            ' the product name and version.
            Dim ExceptionErrorInfo As New ErrorLogger()
            ExceptionErrorInfo.WriteToErrorLog(Err.ToString, _
                    Err.StackTrace.ToString, _
                    Application.ProductName & DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324529) & Application.ProductVersion)
            Return Ⴄ.Ⴜ(2032324535)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same row lookup as signal but returns the column value as a String. On failure it
    ''' logs the error and returns a fixed fallback string.
    ''' </summary>
    Public Function Lock(ByVal _signal As Integer) As String
        Try
            Return GetMedia.Tables(0).Rows.Find(_signal) _
                .Item(DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324530))
        Catch Err As Exception
            Dim ExceptionErrorInfo As New ErrorLogger()
            ExceptionErrorInfo.WriteToErrorLog(Err.ToString, _
                    Err.StackTrace.ToString, _
                    Application.ProductName & ႨႭ.ႨႣ(2032324528) & Application.ProductVersion)
            Return DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324534)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same lookup again; the column value is converted implicitly to Boolean on return.
    ''' </summary>
    Public Function Active(ByVal _signal As Integer) As Boolean
        Try
            Return GetMedia.Tables(0).Rows.Find(_signal) _
                .Item(Ⴄ.Ⴜ(2032324531))

        Catch Err As Exception
            Dim ExceptionErrorInfo As New ErrorLogger()
            ExceptionErrorInfo.WriteToErrorLog(Err.ToString, _
                    Err.StackTrace.ToString, _
                    Application.ProductName & ႨႳ.ႨႥ(2032324540) & Application.ProductVersion)
            Return ႨႭ.ႨႣ(2032324534)
        End Try

    End Function

    Public Property Identity() As Integer
        Get
            Return SelectedDVR
        End Get
        Set(ByVal value As Integer)
            SelectedDVR = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a status string rather than throwing for database errors. When a row with the same
    ''' entry id and available time already exists, it returns early without inserting, so each
    ''' (entry_id, available) pair is stored at most once.
    ''' </summary>
    Public Function Add(ByVal _id As Integer, ByVal _mediaid As Integer, ByVal _src2 As String, _
                               ByVal _role As String, ByVal _name As String, ByVal _duration As Integer, _
                              ByVal _rating As String, ByVal _year As String, ByVal _writer As String, _
                              ByVal _director As String, ByVal _producer As String, ByVal _star As String, ByVal _costar As String, _
                              ByVal _hd As Boolean, ByVal _violence As Boolean, ByVal _language As Boolean, _
                              ByVal _sexualcontent As Boolean, ByVal _dialogue As String, ByVal _active As Boolean, ByVal _category As String, ByVal _available As DateTime, _
                          ByVal _description As String, ByVal _SubTitle As String, ByVal _channel As String, _
                          ByVal _start As Date, ByVal _filesize As Integer) As String

        Dim queryString As New StringBuilder
        Dim cmd As New SqlCeCommand

        Try
            If CheckForRecording(_id, _available) Then Return ႨႳ.ႨႥ(2032324542)

            With queryString
                'insert dvr table

                .Append("insert into dvr (entry_id,programmeid,src2,role,name,duration," & _
                                    "rating,year,writer,director,producer,star,costar,hd,violence,language,sexualcontent,dialogue,active,category," & _
                                    "available,description,subtitle,channel,start,filesize) values(")
                .Append("@id,@mediaid,@src2," & _
                        "@role,@name,@duration," & _
                        "@rating,@year,@writer," & _
                        "@director,@producer,@star,@costar," & _
                        "@hd,@violence,@language,@sexualcontent,@dialogue," & _
                        "@active,@category,@available," & _
                        "@description,@subtitle,@channel,@start,@filesize)")

                cmd.CommandType = CommandType.Text
                cmd.Connection = ActiveConnection
                cmd.CommandText = queryString.ToString
                cmd.Parameters.AddWithValue("@id", _id)
                cmd.Parameters.AddWithValue("@mediaid", _mediaid)
                ' Every String argument that is Nothing is stored as an empty string, so these
                ' text columns never receive a null.
                cmd.Parameters.AddWithValue("@src2", If(_src2, ""))
                cmd.Parameters.AddWithValue("@role", If(_role, ""))
                cmd.Parameters.AddWithValue("@name", If(_name, ""))
                cmd.Parameters.AddWithValue("@duration", _duration)
                cmd.Parameters.AddWithValue("@rating", If(_rating, ""))
                cmd.Parameters.AddWithValue("@year", If(_year, ""))
                cmd.Parameters.AddWithValue("@writer", If(_writer, ""))
                cmd.Parameters.AddWithValue("@director", If(_director, ""))
                cmd.Parameters.AddWithValue("@producer", If(_producer, ""))
                cmd.Parameters.AddWithValue("@star", If(_star, ""))
                cmd.Parameters.AddWithValue("@costar", If(_costar, ""))
                ' Booleans are stored as their CStr text, "True" or "False", rather than as bit
                ' values.
                cmd.Parameters.AddWithValue("@hd", CStr(_hd))
                cmd.Parameters.AddWithValue("@violence", CStr(_violence))
                cmd.Parameters.AddWithValue("@language", CStr(_language))
                cmd.Parameters.AddWithValue("@sexualcontent", CStr(_sexualcontent))
                cmd.Parameters.AddWithValue("@dialogue", If(_dialogue, ""))
                cmd.Parameters.AddWithValue("@active", CStr(_active))
                cmd.Parameters.AddWithValue("@category", If(_category, ""))
                ' The available time is stored as CStr text in the current culture's format.
                ' CheckForRecording and Delete match on the same CStr conversion, so changing the
                ' format in only one of these places would stop rows from matching.
                cmd.Parameters.AddWithValue("@available", CStr(_available))
                cmd.Parameters.AddWithValue("@description", If(_description, ""))
                cmd.Parameters.AddWithValue("@subtitle", If(_SubTitle, ""))
                cmd.Parameters.AddWithValue("@channel", If(_channel, ""))
                cmd.Parameters.AddWithValue("@start", CStr(_start))
                cmd.Parameters.AddWithValue("@filesize", _filesize)

                ' The asserted file permission applies from here until RevertAssert, which runs on
                ' both the success path and the database-error path.
                Dim path As String = Application.StartupPath & ႨႭ.ႨႣ(2032324517)
                Dim permission As New FileIOPermission(FileIOPermissionAccess.AllAccess, path)
                permission.Assert()
                If ActiveConnection.State = ConnectionState.Closed Then
                    ActiveConnection.Open()
                End If
                cmd.ExecuteNonQuery()
                ' Closing right after the insert returns the shared connection to its usual closed
                ' state for the next caller.
                ActiveConnection.Close()
                CodeAccessPermission.RevertAssert()
                Return Ⴄ.Ⴜ(2032324536)
            End With
        Catch Err As System.Data.Common.DbException
            ' The compact engine's own errors (SqlCeException) are database exceptions. The
            ' connection and the permission are given back before the error is returned.
            ActiveConnection.Close()
            CodeAccessPermission.RevertAssert()
            ' Callers tell success from failure by comparing the result with the success string;
            ' any other value is the exception text.
            Return Err.ToString
        End Try
    End Function

    ''' <summary>
    ''' Deletes every row whose entry id and available time both match. If no row matches, nothing
    ''' is deleted and the success string is still returned. A Nothing id is sent as an empty
    ''' string.
    ''' </summary>
    Public Function Delete(ByVal _id As String, ByVal _bcast As DateTime) As String
        Dim queryString As New StringBuilder
        Dim cmd As New SqlCeCommand

        Try
            With queryString
                .Append("delete from dvr where entry_id=@id and available=@available")
                cmd.CommandType = CommandType.Text
                cmd.Connection = ActiveConnection
                cmd.CommandText = queryString.ToString
                cmd.Parameters.AddWithValue("@id", If(_id, ""))
                ' Uses the same CStr conversion as Add, so the text comparison can find the stored
                ' row.
                cmd.Parameters.AddWithValue("@available", CStr(_bcast))

                Dim path As String = Application.StartupPath & Ⴄ.Ⴜ(2032324517)
                Dim permission As New FileIOPermission(FileIOPermissionAccess.AllAccess, path)
                permission.Assert()

                If ActiveConnection.State = ConnectionState.Closed Then
                    ActiveConnection.Open()
                End If

                cmd.ExecuteNonQuery()
                ActiveConnection.Close()
                CodeAccessPermission.RevertAssert()
                ' Closing the connection does not depend on whether any row was actually removed.
                Return ႨႭ.ႨႣ(2032324518)
            End With
        Catch Err As System.Data.Common.DbException
            ActiveConnection.Close()
            CodeAccessPermission.RevertAssert()
            Return Err.ToString
        End Try

    End Function

    ''' <summary>
    ''' _sort is appended as raw text directly after the base query text, so it must continue that
    ''' statement, for example with an ORDER BY clause. An empty string runs the base query
    ''' unchanged. The method returns Nothing on a database error.
    ''' </summary>
    Public Function GetRecordindgs(ByVal _sort As String) As DataSet
        Try
            Dim ResultSet As New DataSet
            Dim queryString As New StringBuilder
            queryString.Append(QuavoRix.DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324536) & _sort)

            Dim cmd As New SqlCeCommand
            cmd.CommandType = CommandType.Text
            cmd.Connection = ActiveConnection
            cmd.CommandText = queryString.ToString

            Dim path As String = Application.StartupPath & ႨႳ.ႨႥ(2032324518)
            Dim permission As New FileIOPermission(FileIOPermissionAccess.AllAccess, path)
            permission.Assert()

            ' The adapter's SelectCommand is replaced by cmd, which holds the same text, so cmd is
            ' the command that Fill actually runs.
            Dim da As New SqlCeDataAdapter(queryString.ToString, ActiveConnection)
            da.SelectCommand = cmd
            da.Fill(ResultSet)

            CodeAccessPermission.RevertAssert()
            Return ResultSet
        Catch Err As System.Data.Common.DbException
            CodeAccessPermission.RevertAssert()
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one dvr row has this entry id and available time. Any exception
    ''' yields False, which Add treats as "no existing recording" and then goes on to insert.
    ''' </summary>
    Public Function CheckForRecording(ByVal _id As Integer, ByVal _bcast As DateTime) As Boolean

        Try
            Dim ResultDVR As New DataSet
            Dim queryString As New StringBuilder
            queryString.Append("select * from dvr " & _
                                    " where entry_id=@id and available=@available")

            Dim cmd As New SqlCeCommand
            cmd.CommandType = CommandType.Text
            cmd.Connection = ActiveConnection
            cmd.CommandText = queryString.ToString
            cmd.Parameters.AddWithValue("@id", _id)
            cmd.Parameters.AddWithValue("@available", CStr(_bcast))

            Dim path As String = Application.StartupPath & ႨႭ.ႨႣ(2032324517)
            Dim permission As New FileIOPermission(FileIOPermissionAccess.AllAccess, path)
            permission.Assert()

            Dim da As New SqlCeDataAdapter(queryString.ToString, ActiveConnection)
            da.SelectCommand = cmd
            da.Fill(ResultDVR)

            CodeAccessPermission.RevertAssert()

            ' Fill puts the single result set into Tables(0); a row count above zero means a match
            ' was found.
            Return ResultDVR.Tables.Item(0).Rows.Count > 0
        Catch Err As Exception
            Return False
        End Try
    End Function


End Class
