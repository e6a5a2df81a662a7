Imports System.Data.SqlClient
Public Class XMLDVRService
    Protected ActiveConnection As System.Data.SqlServerCe.SqlCeConnection
    Protected ActiveUser As String
    Protected ActiveHost As String
    Protected SelectedDVR As Integer
    Public Property Identity() As Integer
        Get
            Return SelectedDVR
        End Get
        Set(ByVal value As Integer)
            SelectedDVR = value
        End Set
    End Property
    Function SavePlaybackPosition(ByVal _dvrid As Integer, ByVal _duration As Integer, Optional ByVal _current As Integer = 0) As String


        Try
            Dim ds As New System.Data.DataSet

            ' Each request swaps the *webcast* placeholder in DVRInterface for
            ' My.Settings.ServiceHost, then appends the path and query. _current is sent as 0 when
            ' omitted.
            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
          "Account/savedvrpos?id=" & _dvrid & "&_current=" & _current & "&_duration=" & _duration)

            ' The reply's first cell of the first table is returned as text.
            Return ds.Tables(0).Rows(0)(0)
        Catch ex As SqlClient.SqlException
            Return ex.ToString
        End Try
    End Function
    Sub SendPauseCommand()

    End Sub
    Function Delete(ByVal _id As String) As String
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
          "Account/deletedvr?id=" & _id)
            ' Makes the first column a unique primary key, so a reply with duplicate values there
            ' throws. The value is read from a column named Exists.
            ds.Tables(0).Constraints.Add("Exists", ds.Tables(0).Columns(0), True)
            Return ds.Tables(0).Rows(0)("Exists")
        Catch ex As SqlClient.SqlException
            Return ex.ToString
        End Try
    End Function
    Function DeleteByBroadcast(ByVal _id As String) As String
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
            "Account/deletedvrbybroadcast?_id=" & _id & "&name=" & My.Settings.Account & "&serial=" & My.Settings.DeviceID)

            ds.Tables(0).Constraints.Add("Exists", ds.Tables(0).Columns(0), True)
            Return ds.Tables(0).Rows(0)("Exists")
        Catch ex As SqlClient.SqlException
            Return ex.ToString

        End Try
    End Function
    Public DVRShows As New System.Data.DataSet
    Public Property MyRecordings() As System.Data.DataSet
        Get
            Return DVRShows
        End Get
        Set(ByVal value As System.Data.DataSet)
            DVRShows = value
        End Set
    End Property
    Function GetRecordindgs(ByVal _sort As String) As System.Data.DataSet
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
                  "Account/getavailabledvrs?name=" & My.Settings.Account & "&serial=" & My.Settings.DeviceID & "&sort=" & _sort)
            ds.Tables(0).Constraints.Add("Exists", ds.Tables(0).Columns(0), True)

            ' DVRShows, which MyRecordings also exposes, is replaced only after a successful read.
            ' On SqlException it keeps the previous set.
            DVRShows = ds
            Return ds

        Catch ex As SqlClient.SqlException
            Return Nothing
        End Try

    End Function
    Function GBUsed() As Decimal
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
            "Account/getdvrgb?name=" & My.Settings.Account & "&serial=" & My.Settings.DeviceID)

            ' Any failure gives 0, the same value as no storage used.
            Return ds.Tables(0).Rows(0)("GB")
        Catch ex As Exception
            Return 0.00
        End Try
    End Function
    ''' <summary>
    ''' Records a broadcast through the DVR interface for this account and device; True once the
    ''' interface holds the recording. Any failure reads as "not recorded".
    ''' </summary>
    Function Record(ByVal _broadcastid As Integer) As Boolean
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
                  "Account/recorddvr?name=" & My.Settings.Account & "&serial=" & My.Settings.DeviceID & "&_broadcastid=" & _broadcastid)

            Return ds.Tables(0).Rows(0)("Exists")
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public _currentstring As String
    Public _durationstring As String
    Function CheckForRecording(ByVal _broadcastid As Integer) As Boolean
        Try
            Dim ds As New System.Data.DataSet

            ds.ReadXml(My.Settings.DVRInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & "/" & _
                  "Account/checkdvr?name=" & My.Settings.Account & "&serial=" & My.Settings.DeviceID & "&_broadcastid=" & _broadcastid)

            ' Any failure, including a missing row or column, reads as "not recorded".
            Return ds.Tables(0).Rows(0)("Exists")
        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
