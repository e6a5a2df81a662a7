''' <summary>
''' Sizes itself to the title label; callers must set Location before showing it.
''' </summary>
Public Class OnDemandProgressBarTitle

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf OnDemandProgressBarTitle_VisibleChanged
    End Sub

End Class
