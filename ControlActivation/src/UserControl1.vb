Namespace WpfControlLibrary

    ''' <summary>
    ''' The WPF user control the embedded store page is shown in (ElementHost1.Child on screen 13):
    ''' a web browser, webBrowser1, that the store controller uses as its web view.
    ''' </summary>
    Public Class UserControl1
        Inherits System.Windows.Controls.UserControl

        Friend WithEvents webBrowser1 As System.Windows.Controls.WebBrowser

        Public Sub New()
            webBrowser1 = New System.Windows.Controls.WebBrowser
        End Sub

    End Class

End Namespace
