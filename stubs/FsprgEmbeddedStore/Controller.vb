' Stand-in for the embedded store library's Controller, its event arguments and handler delegates.
' A billing stand-in: loading the store sends the web view to the store page and raises
' DidLoadStore once the caller's own work is done (posted to its synchronization context, as a
' page load would finish). It never reports a paid order by itself: only a test's own call to
' ReceiveOrder raises DidReceiveOrder.

Public Class DidLoadStoreEventArgs
    Inherits EventArgs
End Class

Public Class DidReceiveOrderEventArgs
    Inherits EventArgs

    Public Sub New(ByVal order As Model.Order)
        _Order = order
    End Sub

    Public ReadOnly Property Order As Model.Order
End Class

Public Delegate Sub DidLoadStoreHandler(ByVal sender As Object, ByVal e As DidLoadStoreEventArgs)
Public Delegate Sub DidReceiveOrderEventHandler(ByVal sender As Object, ByVal e As DidReceiveOrderEventArgs)

Public Class Controller
    Public Event DidLoadStore As DidLoadStoreHandler
    Public Event DidReceiveOrder As DidReceiveOrderEventHandler

    Public Property WebView As System.Windows.Controls.WebBrowser

    Public Sub LoadWithParameters(ByVal parameters As StoreParameters)
        If WebView IsNot Nothing Then WebView.Navigate(parameters.ToURL)
        Dim context As SynchronizationContext = SynchronizationContext.Current
        If context Is Nothing Then
            RaiseEvent DidLoadStore(Me, New DidLoadStoreEventArgs)
        Else
            context.Post(Sub(state) RaiseEvent DidLoadStore(Me, New DidLoadStoreEventArgs), Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Reports an order as the store would after a purchase. The stand-in never calls this itself.
    ''' </summary>
    Public Sub ReceiveOrder(ByVal order As Model.Order)
        RaiseEvent DidReceiveOrder(Me, New DidReceiveOrderEventArgs(order))
    End Sub
End Class
