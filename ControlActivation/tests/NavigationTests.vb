' Tests of the activation dialog's screens reached by its links and buttons: certificates,
' help, support, About and status, back/cancel/continue and starting the protected
' application. The licensing library stand-in refuses every licence.
Public Class NavigationTests

    ' Import a certificate (screen 11) and export one for deactivation (screen 12); the
    ' library refuses both, and the dialog shows its refusal and stays on the screen.
    <Fact>
    Public Sub Certificates_ImportAndExport_ShowTheLibraryRefusal()
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Run(form, "lnklblImportCertificate2_LinkClicked")
            Assert.Equal(11S, Screens.Mode(form))
            Assert.True(Screens.Find(form, "pnlImportCertificate").Visible)
            Assert.Matches("^\w{4}(-\w{4})+$", Screens.Find(form, "txtInstallationID3").Text)
            Screens.Click(form, "btnCopy_InstallationID3")
            Assert.Equal(Screens.Find(form, "txtInstallationID3").Text, Clipboard.GetText())

            Clipboard.SetDataObject("ABCD-EFGH-IJKL-MNOP", True)
            Screens.Click(form, "btnPaste_LicenseCertificate")
            Assert.Equal("ABCD-EFGH-IJKL-MNOP", Screens.Find(form, "txtLicenseCertificate").Text)
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnImportCertificate"))
            Assert.Contains("InstallLicense", Assert.Single(seen))
            Assert.Contains("The unlock code is not valid.", seen(0))
            Assert.Equal(11S, Screens.Mode(form))

            Screens.Click(form, "btnBack")
            Assert.Equal(7S, Screens.Mode(form))
            Screens.Run(form, "lnklblExportCertificate_Click")
            Assert.Equal(12S, Screens.Mode(form))
            Clipboard.SetDataObject("12345-12345-12345", True)
            Screens.Click(form, "btnPaste_EC_LicenseCode")
            seen = Dialogs.Answering(DialogResult.Yes, Sub() Screens.Click(form, "btnExportCertificate"))
            Assert.Equal(2, seen.Count)
            Assert.Contains("Are you sure?", seen(0))
            Assert.Contains("ExportLicense", seen(1))
            Assert.Contains("The product is not authorized.", seen(1))
            Assert.Equal("", Screens.Find(form, "txtExportCertificate").Text)
            Assert.True(Screens.Find(form, "btnExportCertificate").Enabled)
        End Using
    End Sub

    ' Certificate rules: a certificate must be 16 or 187 characters and an export licence number 15 or
    ' 18 digits (delimiters removed); anything else is turned back before the library is called.
    <Fact>
    Public Sub Certificates_EntriesOfTheWrongForm_AreTurnedBack()
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Show(form, 11)
            Screens.Find(form, "txtLicenseCertificate").Text = "ABCD-EFGH-IJKL-MNO"
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnImportCertificate"))
            Assert.Contains("does not have the right number of characters", Assert.Single(seen))

            Screens.Show(form, 12)
            Screens.Find(form, "txtExportLN").Text = "12345-12345-1234X"
            seen = Dialogs.Answering(DialogResult.Yes, Sub() Screens.Click(form, "btnExportCertificate"))
            Assert.Contains("Enter the 15 or 18 digit license number", Assert.Single(seen))
        End Using
    End Sub

    ' Help opens the help file shipped next to the program through the shell (no browser
    ' here, so the dialog says the page could not be opened); support web and e-mail links and the
    ' vendor logo likewise; About shows the product; the title-bar help button shows the status.
    <Fact>
    Public Sub HelpSupportAboutAndStatus_OpenFromTheDialog()
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(ControlActivation.ProductActivation).Assembly.Location), "ControlActivation.html")))
            Dim notOpened = "The web page could not be opened."
            Assert.Contains(notOpened, Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnHelp"))))
            Assert.Contains(notOpened, Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Run(form, "lnklblSupportWebText_LinkClicked"))))
            Assert.Contains("No e-mail program", Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Run(form, "lnklblSupportEmailText_LinkClicked"))))
            Assert.Contains(notOpened, Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Raise(Screens.Find(form, "picVendorLogo"), "OnClick", EventArgs.Empty))))

            Dim about = Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Run(form, "lnklblAbout_LinkClicked")))
            Assert.StartsWith("About Example Application", about)
            Assert.Contains("http://www.example.com/support  support@example.com", about)

            Dim e As New ComponentModel.CancelEventArgs
            Dim status = Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() Screens.Raise(form, "OnHelpButtonClicked", e)))
            Assert.StartsWith("Example Application - Status", status)
            Assert.Contains("License status: None", status)
            Assert.Contains("License server: 127.0.0.1", status)
            Assert.True(e.Cancel)
        End Using
    End Sub

    ' Continue and Back walk between the panels; Cancel closes the dialog; choosing not to
    ' deactivate runs the protected application (absent here: the dialog says so) and closes.
    <Fact>
    Public Sub BackCancelContinue_WalkThePanels_AndRunTheApplication()
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Click(form, "btnContinue")
            Assert.Equal(1S, Screens.Mode(form))
            Assert.True(Screens.Find(form, "pnlActivateApplication").Visible)
            Screens.Click(form, "btnBack")
            Assert.Equal(0S, Screens.Mode(form))
            Assert.True(Screens.Find(form, "pnlActivationRequired").Visible)

            ' Back from each screen, by the screen the dialog came to it from.
            For Each pair In {({5S, 0S}), ({10S, 1S}), ({4S, 10S}), ({11S, 1S}), ({8S, 7S}), ({9S, 7S}), ({12S, 7S})}
                Screens.Field(form, "blnCreateForm", False)
                Screens.Show(form, pair(0))
                Screens.Click(form, "btnBack")
                Assert.Equal(pair(1), Screens.Mode(form))
            Next

            Screens.Show(form, 7)
            CType(Screens.Find(form, "optDeactivateNo"), RadioButton).Checked = True
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnContinue"))
            Assert.EndsWith("The application could not be started.", Assert.Single(seen))
            Assert.True(form.IsDisposed)
        End Using
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Click(form, "btnContinue")
            Screens.Click(form, "btnCancel")
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class

' Test helpers: the activation dialog's private screen state and steps, run as the dialog runs
' them (the screen mode, ScreenSetup, its handlers and its controls by name).
Friend Module Screens

    Private Const Members As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    Public Function Mode(ByVal form As ControlActivation.ProductActivation) As Short
        Return CShort(Field(form, "ScreenMode"))
    End Function

    ' Sets the screen mode and lays out that screen, as the dialog's own steps do.
    Public Sub Show(ByVal form As ControlActivation.ProductActivation, ByVal screenMode As Short)
        Field(form, "ScreenMode", screenMode)
        Run(form, "ScreenSetup")
    End Sub

    Public Function Field(ByVal form As ControlActivation.ProductActivation, ByVal name As String, Optional ByVal value As Object = Nothing) As Object
        Dim f = GetType(ControlActivation.ProductActivation).GetField(name, Members)
        If f Is Nothing Then Return GetType(ControlActivation.ProductActivation).GetProperty(name, Members).GetValue(form)
        If value IsNot Nothing Then f.SetValue(form, value)
        Return f.GetValue(form)
    End Function

    Public Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Clicks a button, or a link label's first link.
    Public Sub Click(ByVal form As Form, ByVal name As String)
        Dim target As Control = Find(form, name)
        If TypeOf target Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", Members).Invoke(target, {New LinkLabelLinkClickedEventArgs(CType(target, LinkLabel).Links(0))})
        Else
            CType(target, IButtonControl).PerformClick()
        End If
    End Sub

    ' Runs a private step or handler of the dialog (handlers get no sender and no event data).
    Public Sub Run(ByVal form As ControlActivation.ProductActivation, ByVal method As String)
        Dim m = GetType(ControlActivation.ProductActivation).GetMethod(method, Members)
        m.Invoke(form, New Object(m.GetParameters().Length - 1) {})
    End Sub

    ' Raises an event of a control the way Windows Forms does, through its protected On... method.
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Members, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

End Module
