Namespace WpfControlLibrary

    ''' <summary>
    ''' The WPF user control the embedded store page is shown in (hostStore.Child on screen 13):
    ''' a web browser, browser, that the store controller uses as its web view.
    ''' </summary>
    Public Class StoreBrowser
        Inherits System.Windows.Controls.UserControl

        Friend WithEvents browser As System.Windows.Controls.WebBrowser

        Public Sub New()
            browser = New System.Windows.Controls.WebBrowser
        End Sub

    End Class

End Namespace
