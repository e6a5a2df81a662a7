''' <summary>
''' Stays on top and out of the taskbar; its picture stretches to fit.
''' </summary>
Public Class CourtesyChannel

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf CourtesyChannel_VisibleChanged
    End Sub

    Private Sub CourtesyChannel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
