' Answers per-channel questions about a lineup held in the first table of a DataSet, and steps up
' or down through that table's row order. Each getter finds the channel's row with Rows.Find and
' reads one column, catching any failure and returning a fixed fallback instead of throwing.
' ChannelUp and ChannelDown pass My.Settings.MyState to NextChannel and PrevChannel. When
' My.Settings.LockLocals is on, those two keep moving past rows whose code differs from that
' state. A lineup must be assigned to XMLLineup or GetLineup, with the channel number as the
' table's primary key, before lookups return real values.
Imports System.Windows.Forms

Public Class ChannelLineup
    ''' <summary>
    ''' Backing field for SkipLocal. Navigation reads My.Settings.LockLocals instead, so setting
    ''' this flag alone doesn't change stepping.
    ''' </summary>
    Public LocalSkip As Boolean
    ''' <summary>
    ''' Starts as an empty DataSet, so until a lineup is loaded, Tables(0) throws and every method
    ''' returns its fallback.
    ''' </summary>
    Public XMLLineup As DataSet = New DataSet

    Public Property GetLineup() As DataSet
        Get
            Return XMLLineup
        End Get
        Set(ByVal value As DataSet)
            XMLLineup = value
        End Set
    End Property

    ''' <summary>
    ''' Takes the first row in table order, not the lowest number. An empty table makes Rows(0)
    ''' throw, and 0 is returned.
    ''' </summary>
    Public Function FirstChannel() As Integer
        Dim FirstChan As Integer
        Try
            FirstChan = GetLineup.Tables(0).Rows(0).Item("channel")
        Catch ex As Exception
            FirstChan = 0
        End Try
        Return FirstChan
    End Function

    Public Function LastChannel() As Integer
        Dim LastChan As Integer
        Try
            ' On an empty table Rows.Count - 1 is -1, so the indexer throws and the catch returns
            ' 0.
            LastChan = GetLineup.Tables(0).Rows(GetLineup.Tables(0).Rows.Count - 1).Item("channel")
        Catch ex As Exception
            LastChan = 0
        End Try
        Return LastChan
    End Function

    Public Function Type(ByVal _channel As Integer) As String
        Try
            ' Rows.Find needs the channel as the table's primary key. An unknown channel makes
            ' Find return Nothing, the Item call throws, and the catch supplies the fallback. The
            ' getters below all follow this pattern.
            Type = GetLineup.Tables(0).Rows.Find(_channel).Item("type")
        Catch ex As Exception
            Type = "Local"
        End Try
    End Function

    Public Function ChannelLogo(ByVal _channel As Integer) As String
        Try
            ChannelLogo = GetLineup.Tables(0).Rows.Find(_channel).Item("logo")
        Catch ex As Exception
            ChannelLogo = "0"
        End Try
    End Function

    Public Function ChannelLabel(ByVal _channel As Integer) As String
        Try
            ChannelLabel = GetLineup.Tables(0).Rows.Find(_channel).Item("label")
        Catch ex As Exception
            ChannelLabel = "None"
        End Try
    End Function

    ''' <summary>
    ''' Moves _skip rows forward, wrapping from the last row to the first. With LockLocals on, each
    ''' step keeps advancing until a row's code equals _state, a row has no readable code, or a full
    ''' lap returns to where the search began. Example: channels 2,4,5,7 with codes TX,NY,TX,NY and
    ''' _state TX: from 2, one step reaches 4 (NY), moves on to 5 (TX), and returns 5. From 7 it
    ''' wraps to 2. With _skip 0 the channel itself comes back.
    ''' </summary>
    Public Function NextChannel(ByVal _channel As Integer, Optional ByVal _skip As Integer = 0, Optional ByVal _state As String = Nothing) As Integer
        Try
            Dim skipLocal As Boolean = My.Settings.LockLocals
            Dim index As Integer = GetLineup.Tables(0).Rows.IndexOf(GetLineup.Tables(0).Rows.Find(_channel))
            For i = 0 To _skip - 1
                If index = GetLineup.Tables(0).Rows.Count - 1 Then
                    index = 0
                Else
                    index = index + 1
                End If
                If skipLocal = True Then
                    Try
                        Dim statecode As String = Nothing
                        Dim first As Integer = index
                        Try
                            ' A DBNull or absent code fails the string conversion and leaves
                            ' statecode as Nothing, which the loop accepts as a stopping row.
                            statecode = GetLineup.Tables(0).Rows(index).Item("code")
                        Catch ex As Exception
                        End Try
                        ' VB compares Nothing as an empty string here, so a Nothing _state matches
                        ' no coded row and the scan runs to an uncoded row or a full lap.
                        Do While _state <> statecode
                            If statecode = Nothing Then
                                Exit Do
                            ElseIf _state <> statecode Then
                                If index = GetLineup.Tables(0).Rows.Count - 1 Then
                                    index = 0
                                Else
                                    index = index + 1
                                End If
                            End If
                            ' Back where the search began: no row is reachable, so the next row stands.
                            If index = first Then Exit Do
                            Try
                                statecode = GetLineup.Tables(0).Rows(index).Item("code")
                            Catch ex As Exception
                                statecode = Nothing
                            End Try
                        Loop
                    Catch ex As Exception
                    End Try
                End If
            Next
            ' If anything above throws, this assignment is skipped and the function returns
            ' Integer's default, 0.
            NextChannel = GetLineup.Tables(0).Rows(index).Item("channel")
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Mirrors NextChannel backwards, wrapping from the first row to the last. Unlike NextChannel,
    ''' the state search is skipped when _state is Nothing or empty, so each step then moves exactly
    ''' one row.
    ''' </summary>
    Public Function PrevChannel(ByVal _channel As Integer, Optional ByVal _skip As Integer = 0, Optional ByVal _state As String = Nothing) As Integer
        Try
            Dim skipLocal As Boolean = My.Settings.LockLocals
            Dim index As Integer = GetLineup.Tables(0).Rows.IndexOf(GetLineup.Tables(0).Rows.Find(_channel))
            For i = 0 To _skip - 1
                If index = 0 Then
                    index = GetLineup.Tables(0).Rows.Count - 1
                Else
                    index = index - 1
                End If
                If skipLocal = True Then
                    Try
                        If Nothing <> _state Then
                            Dim statecode As String = Nothing
                            Dim first As Integer = index
                            Try
                                statecode = GetLineup.Tables(0).Rows(index).Item("code")
                            Catch ex As Exception
                            End Try
                            Do While _state <> statecode
                                If statecode = Nothing Then
                                    Exit Do
                                ElseIf _state <> statecode Then
                                    If index = 0 Then
                                        index = GetLineup.Tables(0).Rows.Count - 1
                                    Else
                                        index = index - 1
                                    End If
                                End If
                                If index = first Then Exit Do
                                Try
                                    statecode = GetLineup.Tables(0).Rows(index).Item("code")
                                Catch ex As Exception
                                    statecode = Nothing
                                End Try
                            Loop
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
            PrevChannel = GetLineup.Tables(0).Rows(index).Item("channel")
        Catch
        End Try
    End Function

    Public Function ChannelDescription(ByVal _channel As Integer) As String
        Try
            ' Unlike the other getters, a failure here, including an unknown channel, is written
            ' to the error log before "Error!" is returned.
            ChannelDescription = GetLineup.Tables(0).Rows.Find(_channel).Item("description")
        Catch ex As Exception
            Dim _Logger As New ErrorLogger
            _Logger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
            ChannelDescription = "Error!"
        End Try
    End Function

    Public Function ChannelLock(ByVal _channel As Integer) As String
        Try
            Dim WMCLock As New WMCLockService
            ' The raw lock column goes through WMCLockService.DecodeLock, and its result is
            ' returned. Any failure is logged and gives "0".
            ChannelLock = WMCLock.DecodeLock(GetLineup.Tables(0).Rows.Find(_channel).Item("lock"))
        Catch ex As Exception
            Dim _Logger As New ErrorLogger
            _Logger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & "T" & Application.ProductVersion)
            ChannelLock = "0"
        End Try
    End Function

    Public Function Rating(ByVal _channel As Integer) As String
        Try
            Rating = GetLineup.Tables(0).Rows.Find(_channel).Item("rating")
        Catch ex As Exception
            Rating = "auto"
        End Try
    End Function

    Public Function DisableCtls(ByVal _channel As Integer) As Boolean
        Dim _return As Boolean = Nothing
        Try
            _return = GetLineup.Tables(0).Rows.Find(_channel).Item("disableCtls")
        Catch
            _return = False
        End Try
        Return _return
    End Function

    ''' <summary>
    ''' Returns the code that NextChannel and PrevChannel compare with _state, or Nothing when the
    ''' row or code can't be read.
    ''' </summary>
    Public Function State(ByVal _channel As Integer) As String
        Dim _return As String = Nothing
        Try
            _return = GetLineup.Tables(0).Rows.Find(_channel).Item("code")
        Catch
        End Try
        Return _return
    End Function

    Public Function SplashOn(ByVal _channel As Integer) As Boolean
        Try
            SplashOn = GetLineup.Tables(0).Rows.Find(_channel).Item("splash")
        Catch ex As Exception
            SplashOn = False
        End Try
    End Function

    Public Function Slow(ByVal _channel As Integer) As Boolean
        Dim _return As Boolean = False
        Try
            Try
                ' The inner catch swallows lookup failures, so a missing row or slow value leaves
                ' False.
                _return = GetLineup.Tables(0).Rows.Find(_channel).Item("slow")
            Catch ex As Exception
            End Try
            Return _return
        Catch ex As Exception
            Slow = False
        End Try
    End Function

    Public Function WidescreenBarTop(ByVal _channel As Integer) As Decimal
        Try
            ' A missing row or bartop value gives 0. WidescreenBarBottom does the same for
            ' barbottom.
            WidescreenBarTop = GetLineup.Tables(0).Rows.Find(_channel).Item("bartop")
        Catch ex As Exception
            WidescreenBarTop = 0
        End Try
    End Function

    Public Function WidescreenBarBottom(ByVal _channel As Integer) As Decimal
        Try
            WidescreenBarBottom = GetLineup.Tables(0).Rows.Find(_channel).Item("barbottom")
        Catch ex As Exception
            WidescreenBarBottom = 0
        End Try
    End Function

    ''' <summary>
    ''' Declared with no As clause, so it returns an Object holding the row count, or 0 when the
    ''' table can't be read.
    ''' </summary>
    Public Function Count()
        Try
            Count = GetLineup.Tables(0).Rows.Count
        Catch ex As Exception
            Count = 0
        End Try
    End Function

    ''' <summary>
    ''' True only when the channel exists and its tuneString isn't DBNull. An unknown channel leaves
    ''' data as Nothing, so Item throws and False is returned.
    ''' </summary>
    Public Function ChannelCheck(ByVal _channel As Integer) As Boolean
        Try
            Dim data As DataRow = GetLineup.Tables(0).Rows.Find(_channel)
            If Not IsDBNull(data.Item("tuneString")) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Property SkipLocal As Boolean
        Get
            Return LocalSkip
        End Get
        Set(ByVal value As Boolean)
            LocalSkip = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the saved home state and steps one row by default, unlike NextChannel's default of
    ''' 0.
    ''' </summary>
    Public Function ChannelUp(ByVal _channel As Integer, Optional ByVal _skip As Integer = 1) As Integer
        Try
            Return NextChannel(_channel, _skip, My.Settings.MyState)
        Catch ex As Exception
            Dim _Logger As New ErrorLogger
            _Logger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
            Return 0
        End Try
    End Function

    Public Function ChannelDown(ByVal _channel As Integer, Optional ByVal _skip As Integer = 1) As Integer
        Try
            Return PrevChannel(_channel, _skip, My.Settings.MyState)
        Catch ex As Exception
            Dim _Logger As New ErrorLogger
            _Logger.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString, Application.ProductName & " " & Application.ProductVersion)
            Return 0
        End Try
    End Function

End Class
