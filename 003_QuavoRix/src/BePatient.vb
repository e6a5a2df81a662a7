Partial Public Class BePatient

    Public Sub New()
        InitializeComponent()
        ' Visibility changes reach BePatient_VisibleChanged from construction onward.
        AddHandler Me.VisibleChanged, AddressOf BePatient_VisibleChanged
    End Sub

    Private Sub BePatient_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub
End Class
