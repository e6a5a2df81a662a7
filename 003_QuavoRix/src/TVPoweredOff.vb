''' <summary>
''' Full-size powered-off screen whose background image stretches with the form.
''' </summary>
Public Class TVPoweredOff

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent, so designer setup never raises it.
        AddHandler Me.MouseDown, AddressOf TVPoweredOff_MouseDown
    End Sub

    Private Sub TVPoweredOff_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
    End Sub
End Class
