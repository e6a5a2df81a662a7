Imports System.Windows.Forms

Public Class OnDemandProgressBar

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached by hand; fires on every show and hide.
        AddHandler Me.VisibleChanged, AddressOf OnDemandProgressBar_VisibleChanged
    End Sub

End Class
