' Stand-in for System.Windows.Forms.Integration.ElementHost (WindowsFormsIntegration): a plain
' Windows Forms control that holds a WPF element as its Child. The child is not drawn.
Namespace System.Windows.Forms.Integration

    Public Class ElementHost
        Inherits Control

        Public Property Child As System.Windows.FrameworkElement
    End Class

End Namespace
