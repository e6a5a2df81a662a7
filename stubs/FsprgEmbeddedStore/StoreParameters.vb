' Stand-in for the embedded store library's StoreParameters and its Mode and OrderProcessType
' enums: the product, store and licence values ControlActivation keeps per product, and the store
' page address built from them.

Public Enum Mode
    Active
End Enum

Public Enum OrderProcessType
    Detail
End Enum

Public Class StoreParameters
    Public Property StoreId As String = ""
    Public Property ProductId As String = ""
    Public Property ProductVerbose As String = ""
    Public Property ProductTemplate As String = ""
    Public Property LicenseNumber As String = ""
    Public Property FilecheckPath As String = ""
    Public Property isActivated As Boolean
    Public Property Coupon As String = ""
    Public Property Language As String = ""
    Public Property Mode As Mode
    Public Property OrderProcessType As OrderProcessType

    ''' <summary>
    ''' The store page for these parameters. The stand-in's store lives on this machine and serves
    ''' nothing, so the page never loads in a browser.
    ''' </summary>
    Public Function ToURL() As Uri
        Dim query As String = "mode=" & Mode.ToString.ToLowerInvariant & "&option=" & OrderProcessType.ToString.ToLowerInvariant
        If Language <> "" Then query &= "&language=" & Uri.EscapeDataString(Language)
        If Coupon <> "" Then query &= "&coupon=" & Uri.EscapeDataString(Coupon)
        Return New Uri("http://127.0.0.1/store/" & Uri.EscapeDataString(StoreId) & "/product/" & Uri.EscapeDataString(ProductId) & "?" & query)
    End Function
End Class
