''' <summary>
''' Turns a second count, stored as a string, into zero-padded "HH:MM:SS" text or, optionally, a
''' worded phrase. Time passes the stored value to TStr, which splits it into hour, minute and
''' second fields. With Verbose set, SecondsToLongString parses that text again to build the words.
''' </summary>
Public Class TimeString
    Public _time As String
    Public Sub New(Time As String)
        _time = Time
    End Sub

    Public ReadOnly Property Time As String
        Get
            ' The conversion to Long happens before TStr's Try, so non-numeric text throws here
            ' rather than returning "error".
            Return TStr(_time)
        End Get
    End Property

    Public Function TStr(ByVal Seconds As Long, Optional ByVal Verbose As Boolean = False) As String
        'convert the current position value to total seconds, find total hours, minutes and seconds from current position
        Try
            Dim position, hours, minutes, secs As Long
            position = Seconds
            ' Int floors the floating-point division; for example, 3725 gives hours 1, minutes
            ' Int(62.08) - 60 = 2 and secs 5, so the result is "01:02:05".
            hours = Int(position / 3600)
            minutes = Int(position / 60) - (hours * 60)
            secs = Int(position Mod 60)
            If secs = 60 Then
                minutes = minutes + 1
                secs = 0
            End If
            If minutes = 60 Then
                hours = hours + 1
                minutes = 0
            End If
            Dim s As New System.Text.StringBuilder
            s.Append(hours.ToString("00"))
            s.Append(":")
            s.Append(minutes.ToString("00"))
            s.Append(":")
            s.Append(secs.ToString("00"))
            Dim ps As String = s.ToString

            If Verbose Then
                ps = SecondsToLongString(ps)
            End If
            Return ps
        Catch ex As Exception
            Return "error"
        End Try
    End Function

    Private Function SecondsToLongString(ByVal Time As String) As String
        Dim Pos, Minutes, Seconds As Integer, La As String
        Dim Value As String = Nothing
        ' Pos is the length of the hours field, so hours wider than two digits still parse; the
        ' minutes start two characters after it.
        Pos = InStr(Time, ":") - 1
        La = Left(Time, Pos)
        If CLng(La) <> 0 Then
            Value = CStr(CLng(La)) & " hr"
            If CLng(La) > 1 Then Value = Value & "s" ' turn hour into hours
            Value = Value & ", " ' add comma and space
        End If
        Dim mn As String
        mn = Mid(Time, Pos + 2, 2)
        Minutes = CInt(mn)
        If mn = "00" Then
            Value = IIf(Len(Value), Value, "")
        Else
            Dim S As String
            S = IIf(Minutes = 1, " minute", " minutes")
            ' A comma follows the minutes only when no hours were written; for example, "01:02:05"
            ' becomes "1 hr, 2 minutes and 05 seconds in total".
            S = IIf(Len(Value), S & " and ", S & ", ")
            Value = Value & Format(Minutes, "#0") & S
        End If
        Seconds = Val(Right(Time, 2))
        Dim CS As String
        CS = Format(Seconds, "00")
        Value = Value & CS & " seconds"
        If Seconds <> 1 Then Value = Value & " in total"
        Return Value
    End Function
End Class
