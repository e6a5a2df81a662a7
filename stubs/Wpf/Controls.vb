' Stand-in for WPF's System.Windows.Controls.UserControl and WebBrowser as ControlActivation uses
' them. The browser keeps the address it is sent to and shows nothing.
Namespace System.Windows.Controls

    Public Class UserControl
        Inherits FrameworkElement
    End Class

    Public Class WebBrowser
        Inherits FrameworkElement

        Public ReadOnly Property Source As Uri

        Public Sub Navigate(ByVal source As Uri)
            _Source = source
        End Sub
    End Class

End Namespace
