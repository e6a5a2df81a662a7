Partial Public Class BePatient

    Public Sub New()
        InitializeComponent()
        ' Visibility changes reach BePatient_VisibleChanged from construction onward.
        AddHandler Me.VisibleChanged, AddressOf BePatient_VisibleChanged
    End Sub

    Private Sub BePatient_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' Each showing sits in the middle of the picture.
    ''' </summary>
    Private Sub BePatient_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then HDTV_Screen.Place(Me, ContentAlignment.MiddleCenter)
    End Sub
End Class
