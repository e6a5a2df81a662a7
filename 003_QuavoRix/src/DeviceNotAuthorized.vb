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
End Class
