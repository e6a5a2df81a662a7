' Stand-in for the embedded store library's order model: an Order of OrderItems, each with a
' Fulfillment that holds the License bought for each product template.
Namespace Model

    Public Class Order
        Public ReadOnly Property OrderItems As New List(Of OrderItem)
    End Class

    Public Class OrderItem
        Public Sub New(ByVal fulfillment As Fulfillment)
            _Fulfillment = fulfillment
        End Sub

        Public ReadOnly Property Fulfillment As Fulfillment
    End Class

    Public Class Fulfillment
        Private ReadOnly licenses As New Dictionary(Of String, License)

        Public Sub Add(ByVal productTemplate As String, ByVal license As License)
            licenses(productTemplate) = license
        End Sub

        ''' <summary>The licence bought for a product template, or Nothing when none was.</summary>
        Default Public ReadOnly Property Item(ByVal productTemplate As String) As License
            Get
                Dim license As License = Nothing
                If productTemplate IsNot Nothing Then licenses.TryGetValue(productTemplate, license)
                Return license
            End Get
        End Property
    End Class

    Public Class License
        Public Sub New(ByVal firstLicenseCode As String)
            _FirstLicenseCode = firstLicenseCode
        End Sub

        Public ReadOnly Property FirstLicenseCode As String
    End Class

End Namespace
