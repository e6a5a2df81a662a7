Public Class DeviceNotAuthorized

    Public Sub New()
        InitializeComponent()
        ' Clicks on child controls never reach the form, so each one gets its own handler.
        AddHandler Me.MouseDown, AddressOf DeviceNotAuthorized_MouseDown
        AddHandler UNAX.MouseDown, AddressOf UNAX_MouseDown
        AddHandler txt_UNAX.MouseDown, AddressOf txt_UNAX_MouseDown
        AddHandler WarningBackground.MouseDown, AddressOf WarningBackground_MouseDown
    End Sub

    Private Sub WarningScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SizeUNAX()

    End Sub

    ''' <summary>
    ''' Reruns the Load sizing on every resize.
    ''' </summary>
    Private Sub DeviceNotAuthorized_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SizeUNAX()
    End Sub

    ''' <summary>
    ''' Fits the heading to the warning's width: the designer's 20 point font, made smaller until
    ''' the reason fits on its line.
    ''' </summary>
    Private Sub SizeUNAX()
        Try
            Dim room As Integer = WarningBackground.ClientSize.Width - WarningBackground.Padding.Horizontal - UNAX.Padding.Horizontal
            Dim size As Single = 20.0!
            Do While size > 8.0! AndAlso TextRenderer.MeasureText(UNAX.Text, New Font(UNAX.Font.FontFamily, size, UNAX.Font.Style)).Width > room
                size -= 1.0!
            Loop
            UNAX.Font = New Font(UNAX.Font.FontFamily, size, UNAX.Font.Style)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A press anywhere on the warning brings the registration help back to the front; the warning
    ''' itself stays.
    ''' </summary>
    Private Sub DeviceNotAuthorized_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        HowToRegisterDevice.Show()
        HowToRegisterDevice.BringToFront()
    End Sub

    Private Sub UNAX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DeviceNotAuthorized_MouseDown(sender, e)
    End Sub

    Private Sub txt_UNAX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DeviceNotAuthorized_MouseDown(sender, e)
    End Sub

    Private Sub WarningBackground_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        DeviceNotAuthorized_MouseDown(sender, e)
    End Sub
End Class
