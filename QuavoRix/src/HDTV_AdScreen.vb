Imports System.Windows.Forms.Form

Public Class HDTV_AdScreen
    ''' <summary>
    ''' Scheduled end time that each new clip is checked against.
    ''' </summary>
    Public _end As DateTime

    Public Sub New()
        InitializeComponent()
        AddHandler Panel1.MouseDown, AddressOf Panel1_MouseDown
        AddHandler HDTV_Frame.MouseDown, AddressOf HDTV_Frame_MouseDown
        AddHandler HDTV_WMP.MouseDownEvent, AddressOf HDTV_WMP_MouseDownEvent
        AddHandler Me.KeyDown, AddressOf HDTV_AdScreen_KeyDown
        AddHandler Me.MouseDown, AddressOf HDTV_AdScreen_MouseDown
        ' The player keeps the focus; the form sees the keys first.
        Me.KeyPreview = True
    End Sub

#Region "EventHandlers"

#Region "Form Events"

    Private Sub HDTV_AdScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

#End Region


#Region "HDTV_WMP"

    Private Sub HDTV_WMP_Buffering(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_BufferingEvent) Handles HDTV_WMP.Buffering


    End Sub

    Private Sub HDTV_WMP_MediaChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaChangeEvent) Handles HDTV_WMP.MediaChange
        Try
            ' The finish time is now plus the clip's duration in seconds. A 90-second clip
            ' starting 60 seconds before _end would overrun by 30 seconds, so it switches to
            ' credits. The credits themselves are let run, or each would switch to them again.
            If HDTV_WMP.URL <> "C:\Lansanix USA\Media\Movie_Reels\End_Credits\End_Credits_2.m2v" AndAlso (DateTime.Compare(DateAdd(DateInterval.Second, HDTV_WMP.currentMedia.duration, Now()), _end) > 0) Then
                HDTV_WMP.Ctlcontrols.stop()
                HDTV_WMP.URL = "C:\Lansanix USA\Media\Movie_Reels\End_Credits\End_Credits_2.m2v"
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub HDTV_AdScreen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Resizes only when the form is shown, not when it hides.
            HDTV_WMP.Size = HDTV_Frame.Size
        End If
    End Sub
#Region "Mouse and keys"

    ''' <summary>
    ''' A press anywhere gives the player the focus, as on the main screen.
    ''' </summary>
    Private Sub HDTV_AdScreen_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_WMP.Focus()
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_WMP.Focus()
    End Sub

    Private Sub HDTV_Frame_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HDTV_WMP.Focus()
    End Sub

    Private Sub HDTV_WMP_MouseDownEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_MouseDownEvent)
        HDTV_WMP.Focus()
    End Sub

    ''' <summary>
    ''' Keys work as the remote's shortcuts; changing the channel or Escape leaves the ad screen.
    ''' </summary>
    Private Sub HDTV_AdScreen_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        RemoteControl.RemoteControl_KeyDown(sender, e)
    End Sub

#End Region
#End Region

End Class
