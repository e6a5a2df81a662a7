' Stand-in for WPF's System.Windows names ControlActivation uses: the Visibility enum and the
' size and visibility that its WPF controls share (FrameworkElement). Nothing is drawn.
Namespace System.Windows

    Public Enum Visibility
        Visible
    End Enum

    Public Class FrameworkElement
        Public Property Width As Double
        Public Property Height As Double
        Public Property Visibility As Visibility = Visibility.Visible
    End Class

End Namespace
