''' <summary>
''' The About box opened from the About link (lnklblAbout) of the activation dialog: the product,
''' the version of this dialog and where to get support.
''' </summary>
Public NotInheritable Class HelpAbout

    Private Sub HelpAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Settings.Text_PanelMain_About & " " & My.Settings.Application_Name
        Me.LabelProductName.Text = My.Settings.Application_Name
        Me.LabelVersion.Text = "Version " & GetType(HelpAbout).Assembly.GetName().Version.ToString
        Me.LabelSupport.Text = My.Settings.Support_URL & "  " & My.Settings.Support_Email
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
