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
    ''' <summary>
    ''' The badge sits in the picture's bottom right corner.
    ''' </summary>
    Private Sub CourtesyChannel_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Visible Then HDTV_Screen.Place(Me, ContentAlignment.BottomRight)
    End Sub
End Class
