''' <summary>
''' The status dialog opened by the title-bar help button of the activation dialog: the licence
''' state the last audit of the licensing library (oProductActivation) found.
''' </summary>
Public Class Status

    Private Sub Status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mLines As New List(Of String)

        Me.Text = My.Settings.Application_Name & " - Status"
        mLines.Add("License status: " & oProductActivation.LicenseStatus)
        mLines.Add(oProductActivation.LicenseSummary)
        If oProductActivation.PeriodType <> "" Then
            mLines.Add(oProductActivation.PeriodType & ": " & oProductActivation.LicensePeriod.ToString & " left")
        End If
        If oProductActivation.LicenseNumber <> "" Then
            mLines.Add("License number: " & oProductActivation.LicenseNumber)
        End If
        mLines.Add("Licensing library version: " & oProductActivation.Version)
        mLines.Add("License server: " & oProductActivation.HostName)
        Me.txtStatus.Lines = mLines.ToArray
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
