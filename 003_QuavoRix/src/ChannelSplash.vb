Partial Public Class ChannelSplash
    Protected MyChannel As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf ChannelSplash_MouseDown
        AddHandler Me.VisibleChanged, AddressOf ChannelSplash_VisibleChanged
        ' The panel, picture and label cover the form and take clicks themselves, so each gets its
        ' own MouseDown handler.
        AddHandler NPR.MouseDown, AddressOf NPR_MouseDown
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
        AddHandler Label1.MouseDown, AddressOf Label1_MouseDown
    End Sub

    Public Property _Channel() As String
        Get
            Return MyChannel
        End Get
        Set(ByVal value As String)
            MyChannel = value
        End Set
    End Property
End Class
