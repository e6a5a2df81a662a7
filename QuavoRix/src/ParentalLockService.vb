''' <summary>
''' Talks to a remote parental-lock interface by building a query URL and loading its XML reply into
''' a DataSet. The base URL is PLockInterface, with My.Resources.replace swapped for ServiceHost.
''' SetLock and Unlock send a channel id or lock id. They return LOCKED or UNLOCKED, or the
''' exception text on failure. IsLocked and PLockID scan the account's locks through ParentalLocks,
''' which fetches them again on every read.
''' </summary>
Public Class ParentalLockService
    Protected ActiveConnection As SqlServerCe.SqlCeConnection
    Protected ActiveUser As String
    Protected ActiveHost As String

    ' The query pieces of PLockInterface's requests, and what SetLock and Unlock return when the
    ' interface answered.
    Private Const ACCOUNT_FIELD_NAME As String = "?account="
    Private Const DEVICEID_FIELD_NAME As String = "&deviceid="
    Private Const LOCKED_CHANNELS_PATH As String = ""
    Public Const LOCKED As String = "Locked"
    Public Const UNLOCKED As String = "Unlocked"

    ''' <summary>
    ''' No result is kept, so each read is a new request; it is Nothing when the request or parse
    ''' fails.
    ''' </summary>
    Public ReadOnly Property ParentalLocks As DataSet
        Get
            Return GetLockedChannels()
        End Get
    End Property

    Function SetLock(ByVal _channelid As Integer) As String
        Try
            Dim tmp As New DataSet
            ' For channel 5 this appends "channelid?account=", the account, "&deviceid=", the
            ' device id and then "channelid=5".
            tmp.ReadXml(My.Settings.PLockInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & PLock_Container.Channel_ID & ACCOUNT_FIELD_NAME &
                        My.Settings.Account & DEVICEID_FIELD_NAME & CStr(My.Settings.DeviceID) & PLock_Container.Channel_ID & "=" & _channelid)
            ' The unique constraint on the first column throws, and so yields exception text, when
            ' the reply has no table or repeats a value there.
            tmp.Tables(0).Constraints.Add(PLock_Container.Channel_ID, tmp.Tables(0).Columns(0), True)
            Return LOCKED
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function

    Function Unlock(ByVal _plockid As Integer) As String
        Try
            Dim tmp As New DataSet
            tmp.ReadXml(My.Settings.PLockInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & PLock_Container.ID & "=" & CStr(_plockid))
            tmp.Tables(0).Constraints.Add(PLock_Container.ID, tmp.Tables(0).Columns(0), True)
            Return UNLOCKED
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function

    Function GetLockedChannels() As DataSet
        Try
            Dim tmp As New DataSet
            tmp.ReadXml(My.Settings.PLockInterface.Replace(My.Resources.replace, My.Settings.ServiceHost) & LOCKED_CHANNELS_PATH & ACCOUNT_FIELD_NAME & My.Settings.Account & DEVICEID_FIELD_NAME & CStr(My.Settings.DeviceID))
            ' A reply with no table or repeated ids in the first column makes this return Nothing.
            tmp.Tables(0).Constraints.Add(PLock_Container.ID, tmp.Tables(0).Columns(0), True)
            Return tmp
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The Boolean results convert to the strings "True" or "False". Any failure, including
    ''' ParentalLocks being Nothing, reports the channel as locked.
    ''' </summary>
    Function IsLocked(ByVal _channelid As Integer) As String
        Try
            For Each Row As DataRow In ParentalLocks.Tables(0).Rows
                If Row(PLock_Container.Channel_ID) = _channelid Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Function PLockID(ByVal _channelid As Integer) As Integer
        Try
            For Each Row As DataRow In ParentalLocks.Tables(0).Rows
                If Row(ChannelInfo_Container.ChannelID) = _channelid Then
                    Return Row.Item(PLock_Container.ID)
                End If
            Next
            ' Nothing converts to 0 for an Integer, so 0 means no lock matched or the request
            ' failed.
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class

''' <summary>
''' Column names of the parental lock interface's reply: one row per lock.
''' </summary>
Public Class PLock_Container
    Public Const ID As String = "id"
    Public Const Channel_ID As String = "channelid"
End Class

Public Class ChannelInfo_Container
    ''' <summary>
    ''' The same text as PLock_Container.Channel_ID, so PLockID reads the column that IsLocked
    ''' reads.
    ''' </summary>
    Public Const ChannelID As String = "channelid"
End Class
