''' <summary>
''' The black background is the transparency key, so only the lime digits show.
''' </summary>
Public Class DisplayChannel

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf DisplayChannel_VisibleChanged
        AddHandler Me.MouseDown, AddressOf DisplayChannel_MouseDown
        AddHandler Channel.MouseDown, AddressOf Channel_MouseDown
    End Sub

End Class
