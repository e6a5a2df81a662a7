''' <summary>
''' Pop-up tip that is placed middle-centre on HDTV_Screen through HDTV_Screen.Place each time it
''' becomes visible, and hides again on any mouse press on it.
''' </summary>
Public Class ScreenTip

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf ScreenTip_VisibleChanged
        AddHandler Me.MouseDown, AddressOf ScreenTip_MouseDown
    End Sub

    Private Sub ScreenTip_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then HDTV_Screen.Place(Me, ContentAlignment.MiddleCenter)
    End Sub

    Private Sub ScreenTip_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub
End Class
