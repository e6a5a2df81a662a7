Public Class PPVUNAX
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf PPVUNAX_MouseDown
        AddHandler NoticeTimer.Tick, AddressOf NoticeTimer_Tick
    End Sub

    Private Sub PPVUNAX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Each time the form is shown, NoticeTimer is enabled; hiding the form leaves it running.
    ''' </summary>
    Private Sub PPVUNAX_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Me.NoticeTimer.Enabled = True
            Me.NoticeTimer.Start()
        End If
    End Sub
    ''' <summary>
    ''' The notice stays 10 s (NoticeTimer), or until clicked.
    ''' </summary>
    Private Sub NoticeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        NoticeTimer.Stop()
        Me.Hide()
    End Sub

    Private Sub PPVUNAX_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
