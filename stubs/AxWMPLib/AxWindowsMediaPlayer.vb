' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the Windows Media Player ActiveX control: a plain black Control
' that renders nothing. Setting URL opens the media (the events Buffering, MediaChange and PlayStateChange follow
' as the player moves through transitioning, buffering and playing); Ctlcontrols play/pause/stop/scan change the
' play state and a clock gives the position. Mouse and key input on the control raise the *Event events.

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event Buffering(ByVal sender As Object, ByVal e As _WMPOCXEvents_BufferingEvent)
        Public Event MediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaChangeEvent)
        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event KeyDownEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyDownEvent)
        Public Event MouseDownEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseDownEvent)
        Public Event DoubleClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent)

        Private _url As String = ""
        Private _playState As WMPPlayState = WMPPlayState.wmppsUndefined
        Private ReadOnly _pending As New Queue(Of Action)
        Private _raising As Boolean

        Public ReadOnly Property Ctlcontrols As WMPControls
        Public ReadOnly Property settings As New WMPSettings()
        Public Property currentMedia As WMPMedia
        Public Property OcxState As AxHost.State

        Public Sub New()
            Ctlcontrols = New WMPControls(Me)
            BackColor = Color.Black
        End Sub

        ' Opens the media and starts playing.
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = If(value, "")
                Ctlcontrols.Reset()
                If _url = "" Then
                    currentMedia = Nothing
                    SetPlayState(WMPPlayState.wmppsUndefined)
                    Return
                End If
                SetPlayState(WMPPlayState.wmppsTransitioning)
                Dim media As New WMPMedia(_url)
                currentMedia = media
                Raise(Sub() RaiseEvent MediaChange(Me, New _WMPOCXEvents_MediaChangeEvent(media)))
                Ctlcontrols.play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPPlayState
            Get
                Return _playState
            End Get
        End Property

        Public ReadOnly Property status As String
            Get
                Select Case _playState
                    Case WMPPlayState.wmppsPlaying : Return "Playing"
                    Case WMPPlayState.wmppsPaused : Return "Paused"
                    Case WMPPlayState.wmppsStopped : Return "Stopped"
                    Case WMPPlayState.wmppsScanForward : Return "Fast forward"
                    Case WMPPlayState.wmppsScanReverse : Return "Rewind"
                    Case WMPPlayState.wmppsBuffering : Return "Buffering"
                    Case WMPPlayState.wmppsTransitioning : Return "Connecting..."
                    Case Else : Return ""
                End Select
            End Get
        End Property

        Friend Sub OpenAndPlay()
            Raise(Sub() RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent(True)))
            SetPlayState(WMPPlayState.wmppsBuffering)
            Raise(Sub() RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent(False)))
        End Sub

        Friend Sub SetPlayState(ByVal state As WMPPlayState)
            If state = _playState Then Return
            _playState = state
            Raise(Sub() RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(CInt(state))))
        End Sub

        ' Events are raised in order; one raised from inside a handler (e.g. a handler that sets URL again)
        ' waits until that handler returns.
        Private Sub Raise(ByVal e As Action)
            _pending.Enqueue(e)
            If _raising Then Return
            _raising = True
            Try
                Do While _pending.Count > 0
                    _pending.Dequeue().Invoke()
                Loop
            Finally
                _pending.Clear()
                _raising = False
            End Try
        End Sub

        Private Shared Function Buttons(ByVal b As MouseButtons) As Short
            Return CShort(If((b And MouseButtons.Left) <> 0, 1, 0) Or If((b And MouseButtons.Right) <> 0, 2, 0) Or If((b And MouseButtons.Middle) <> 0, 4, 0))
        End Function

        Private Shared Function Shift() As Short
            Dim k As Keys = Control.ModifierKeys
            Return CShort(If((k And Keys.Shift) <> 0, 1, 0) Or If((k And Keys.Control) <> 0, 2, 0) Or If((k And Keys.Alt) <> 0, 4, 0))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            RaiseEvent MouseDownEvent(Me, New _WMPOCXEvents_MouseDownEvent(Buttons(e.Button), Shift(), e.X, e.Y))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            RaiseEvent DoubleClickEvent(Me, New _WMPOCXEvents_DoubleClickEvent(Buttons(e.Button), Shift(), e.X, e.Y))
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            RaiseEvent KeyDownEvent(Me, New _WMPOCXEvents_KeyDownEvent(CShort(e.KeyCode), Shift()))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class _WMPOCXEvents_BufferingEvent
        Inherits EventArgs
        Public newStart As Boolean
        Public Sub New(ByVal newStart As Boolean)
            Me.newStart = newStart
        End Sub
    End Class

    Public Class _WMPOCXEvents_MediaChangeEvent
        Inherits EventArgs
        Public item As Object
        Public Sub New(ByVal item As Object)
            Me.item = item
        End Sub
    End Class

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Inherits EventArgs
        Public newState As Integer
        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_KeyDownEvent
        Inherits EventArgs
        Public nKeyCode As Short
        Public nShiftState As Short
        Public Sub New(ByVal nKeyCode As Short, ByVal nShiftState As Short)
            Me.nKeyCode = nKeyCode
            Me.nShiftState = nShiftState
        End Sub
    End Class

    Public Class _WMPOCXEvents_MouseDownEvent
        Inherits EventArgs
        Public nButton As Short
        Public nShiftState As Short
        Public fX As Integer
        Public fY As Integer
        Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
            Me.nButton = nButton
            Me.nShiftState = nShiftState
            Me.fX = fX
            Me.fY = fY
        End Sub
    End Class

    Public Class _WMPOCXEvents_DoubleClickEvent
        Inherits EventArgs
        Public nButton As Short
        Public nShiftState As Short
        Public fX As Integer
        Public fY As Integer
        Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
            Me.nButton = nButton
            Me.nShiftState = nShiftState
            Me.fX = fX
            Me.fY = fY
        End Sub
    End Class

End Namespace
