Imports System.IO

''' <summary>
''' Appends one labelled entry per call to a text log under the application's startup folder: the
''' title, the message, the stack trace and the current time. It creates the log folder first if it
''' is missing.
''' </summary>
<CLSCompliant(True)> _
Public Class ErrorLogger
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String)
        Dim LogFolder As String = Application.StartupPath & ႨႭ.ႨႣ(2032324512)
        Dim fslog As FileStream
        Dim sWriter As StreamWriter

        Try
            ' The loop exits as soon as the folder exists and creates it on any pass where it does
            ' not. An exception leaves through Exit Try, and the write below is still attempted.
            While 1
                If (System.IO.Directory.Exists(LogFolder)) Then
                    Exit While
                Else

                    Dim FIo As New System.Security.Permissions.FileIOPermission(Security.Permissions.FileIOPermissionAccess.AllAccess, LogFolder)
                    FIo.Assert()

                    System.IO.Directory.CreateDirectory(Application.StartupPath & ႨႭ.ႨႣ(2032324512))
                    System.Security.CodeAccessPermission.RevertAssert()
                    FIo = Nothing
                End If
            End While

        Catch Err As Exception
            Exit Try
        End Try

        Try
            LogFolder = LogFolder & "\ErrorLogs.txt"

            Dim FIo As New System.Security.Permissions.FileIOPermission(Security.Permissions.FileIOPermissionAccess.AllAccess, LogFolder)
            FIo.Assert()

            ' Opening with OpenOrCreate and closing at once makes sure the file exists before the
            ' append below.
            fslog = New FileStream(LogFolder, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            sWriter = New StreamWriter(fslog)
            sWriter.Close()
            fslog.Close()

            ' Append mode places every entry after the existing content, so earlier entries are
            ' kept.
            fslog = New FileStream(Application.StartupPath & ႨႭ.ႨႣ(2032324515), FileMode.Append, FileAccess.Write)
            sWriter = New StreamWriter(fslog)
            sWriter.Write(Ⴄ.Ⴜ(2032324518) & title & ႨႭ.ႨႣ(2032324514))
            sWriter.Write(Ⴄ.Ⴜ(2032324513) & msg & ႨႭ.ႨႣ(2032324514))
            sWriter.Write(Ⴄ.Ⴜ(2032324512) & stkTrace & ႨႭ.ႨႣ(2032324514))
            ' The timestamp is DateTime.Now formatted with the current culture.
            sWriter.Write(Ⴄ.Ⴜ(2032324515) & DateTime.Now.ToString & QuavoRix.DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324517))
            sWriter.Write(ႨႳ.ႨႥ(2032324512))
            sWriter.Close()
            fslog.Close()
            FIo = Nothing
            System.Security.CodeAccessPermission.RevertAssert()
        Catch Err As Exception
            ' A write that fails (disk full) still gives the file back; what the stream can't
            ' flush is lost with it.
            Try
                If fslog IsNot Nothing Then fslog.Dispose()
            Catch
            End Try
        End Try


    End Sub
End Class
