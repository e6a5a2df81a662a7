' Tests of the activation dialog (ProductActivation) as My.MyApplication opens it, with the
' licensing library and licence server stand-ins, which never license anything.
Public Class ProductActivationTests

    ' Puts a licence state into oProductActivation (only a test does this: the library refuses).
    Private Shared Sub SetLicence(ByVal status As String, ByVal period As Integer, ByVal periodType As String)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim licence = GetType(ControlActivation.clsProductActivation)
        licence.GetField("mLicenseStatus", flags).SetValue(ControlActivation.modVar.oProductActivation, status)
        licence.GetField("mLicensePeriod", flags).SetValue(ControlActivation.modVar.oProductActivation, period)
        licence.GetField("mPeriodType", flags).SetValue(ControlActivation.modVar.oProductActivation, periodType)
    End Sub

    ' Opens the dialog with Load's screen logic reading the given licence state in place of the
    ' refusing audit's: it is put into oProductActivation after the audit, when ScreenConfigure
    ' fills the terms box.
    Private Shared Function OpenWith(ByVal status As String, ByVal period As Integer, ByVal periodType As String) As ControlActivation.ProductActivation
        Dim form As New ControlActivation.ProductActivation
        AddHandler Find(form, "rtbTermsAndConditions").TextChanged, Sub() SetLicence(status, period, periodType)
        form.Show()
        Return form
    End Function

    Private Shared ReadOnly LicenseFile As String = Path.Combine(ControlActivation.modVar.mApplicationPath, "License.txt")

    ' With no licence the audit gives status None, and Load picks the activation-required
    ' screen (mode 0) with its texts.
    <Fact>
    Public Sub Load_NoLicence_ShowsActivationRequiredScreen()
        Using form As New ControlActivation.ProductActivation
            form.Show()

            Assert.Equal("None", ControlActivation.modVar.oProductActivation.LicenseStatus)
            Assert.Equal("No license is installed.", ControlActivation.modVar.oProductActivation.LicenseSummary)
            Assert.Equal(0S, Screens.Mode(form))
            Assert.True(Find(form, "pnlActivationRequired").Visible)
            Assert.False(Find(form, "pnlTrialApplication").Visible)
            Assert.False(Find(form, "pnlDeactivateApplication").Visible)
            Assert.Equal("Activation required", Find(form, "lblScreenTitle").Text)
            Assert.Equal("Activate Example Application", Find(form, "optActivate").Text)
            Assert.Equal("Example Application", form.Text)
        End Using
    End Sub

    ' An error from the licence audit at start shows its message and closes the dialog,
    ' and Load goes no further. The audit errs here as with no licensing library where the program
    ' names it; the library is back once the dialog is closed, so the rest of Load would run (and
    ' throw) on the disposed form.
    <Fact>
    Public Sub Load_AuditError_ShowsMessageAndCloses()
        Dim licence = ControlActivation.modVar.oProductActivation
        Dim thrown As New List(Of Exception)
        Dim handler As New Threading.ThreadExceptionEventHandler(Sub(s, e) thrown.Add(e.Exception))
        AddHandler Application.ThreadException, handler
        Try
            ControlActivation.modVar.oProductActivation = New ControlActivation.clsProductActivation(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "filechck.dll"))
            Dim form As New ControlActivation.ProductActivation
            AddHandler form.Disposed, Sub() ControlActivation.modVar.oProductActivation = licence
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() form.Show())
            Assert.Equal({"Product Activation " & "AuditLicense".PadRight(50) & ":0    :Error:Execution Error - The activation could not be completed. Please check your Internet connection or contact support."}, seen)
            Assert.True(form.IsDisposed)
            Assert.Empty(thrown)
        Finally
            RemoveHandler Application.ThreadException, handler
            ControlActivation.modVar.oProductActivation = licence
        End Try
    End Sub

    ' The trial panel Load builds from the licence state (days left on a bar clamped to
    ' Trial_Period_Days, plural and singular texts, expired title, no Try once nothing is left),
    ' and the deactivate screen for an activated licence.
    <Fact>
    Public Sub Load_LicenceState_PicksTrialOrDeactivateScreen()
        Try
            Using form = OpenWith("Evaluation-Ok", 40, "Trial")
                Assert.Equal(6S, Screens.Mode(form))
                Assert.True(Find(form, "pnlTrialApplication").Visible)
                Assert.Equal("Trial version of Example Application", Find(form, "lblScreenTitle").Text)
                Assert.Equal(30, CType(Find(form, "prgTrialPeriod"), ProgressBar).Value)
                Assert.Equal("Trial period: 40 days left", Find(form, "grpTrailPeriod").Text)
                Assert.Equal("Continue the Trial of Example Application (40 days left)", Find(form, "optTrialTry").Text)
            End Using
            Using form = OpenWith("Evaluation-Ok", 1, "Uses")
                Assert.Equal(1, CType(Find(form, "prgTrialPeriod"), ProgressBar).Value)
                Assert.Equal("Lease period: 1 use left", Find(form, "grpTrailPeriod").Text)
                Assert.Equal("Continue the Lease of Example Application (1 use left)", Find(form, "optTrialTry").Text)
            End Using
            Using form = OpenWith("Lease-Expired", 0, "Lease")
                Assert.Equal(0, CType(Find(form, "prgTrialPeriod"), ProgressBar).Value)
                Assert.Equal("Your lease period has expired", Find(form, "grpTrailPeriod").Text)
                Assert.False(Find(form, "optTrialTry").Visible)
            End Using
            Using form = OpenWith("Lease-Activated", 20, "Lease")
                Assert.Equal(7S, Screens.Mode(form))
                Assert.True(Find(form, "pnlDeactivateApplication").Visible)
                Assert.Equal("Deactivate Example Application", Find(form, "lblScreenTitle").Text)
            End Using
        Finally
            SetLicence("None", 0, "")
        End Try
    End Sub

    ' "-c buy" without store support starts the purchase address and closes, run the way a
    ' user runs it: the program from a copy of its folder whose settings name no store and, as the
    ' purchase address, a script that notes its start (no browser runs here).
    <Fact>
    Public Sub CommandLineBuy_NoStore_StartsPurchaseAddressAndCloses()
        Dim dir = Path.Combine(Path.GetTempPath(), "ca-buy-" & Guid.NewGuid().ToString("N"))
        Dim exe = Path.Combine(dir, "app", "ControlActivation.exe")
        Dim script = Path.Combine(dir, "buy.sh")
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(exe))
            For Each f In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
                File.Copy(f, Path.Combine(dir, "app", Path.GetFileName(f)))
            Next
            File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch """ & dir & "/started""" & vbLf)
            Diagnostics.Process.Start("chmod", "+x " & script).WaitForExit()
            File.WriteAllText(exe & ".config", Text.RegularExpressions.Regex.Replace(File.ReadAllText(exe & ".config"), "(name=""Application_Purchase_URL"" serializeAs=""String"">\s*<value>)[^<]*", "${1}" & script))
            ' Mono reads user settings from $XDG_DATA_HOME/<program>/<exe>_Url_<SHA-1 of its file URL>/user.config.
            Dim hash = String.Concat(Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes("file://" & exe)).Select(Function(b) b.ToString("x2")))
            Dim userConfig = Path.Combine(dir, "ControlActivation", "ControlActivation.exe_Url_" & hash, "user.config")
            Directory.CreateDirectory(Path.GetDirectoryName(userConfig))
            File.WriteAllText(userConfig, "<configuration><userSettings><ControlActivation.My.MySettings><setting name=""FASTSPRING_STORE"" serializeAs=""String""><value /></setting></ControlActivation.My.MySettings></userSettings></configuration>")
            Dim start As New Diagnostics.ProcessStartInfo("mono", """" & exe & """ -c buy") With {.UseShellExecute = False}
            start.EnvironmentVariables("XDG_DATA_HOME") = dir
            Using child = Diagnostics.Process.Start(start)
                If Not child.WaitForExit(60000) Then child.Kill()
                Assert.True(child.HasExited AndAlso child.ExitCode = 0)
            End Using
            Assert.True(File.Exists(Path.Combine(dir, "started")))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    ' Online activation: the licence server finds the number not registered, the library
    ' refuses it, its message is shown and nothing is saved to License.txt.
    <Fact>
    Public Sub ActivateOnline_LibraryRefuses_ShowsItsMessage()
        Using server As New LicenceServer(18096), form = New ControlActivation.ProductActivation
            form.Show()
            Click(form, "btnContinue")
            Find(form, "txtLicense").Text = "12345-12345-12345"
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Click(form, "btnActivate"))
            Assert.Equal({"Product Activation " & "InternetActivate".PadRight(50) & ":-69  :Error:Execution Error - The license number is not authorized."}, seen)
            Assert.Equal(1S, Screens.Mode(form))
            Assert.False(File.Exists(LicenseFile))
        End Using
    End Sub

    ' The activate screen's entry rules: the saved number shown grouped, the clipboard pasted as
    ' it is, and numbers or unlock codes of wrong characters or length turned back before any call.
    <Fact>
    Public Sub ActivateScreen_EntryRules()
        Try
            File.WriteAllText(LicenseFile, "123456789012345678" & vbLf)
            Using form As New ControlActivation.ProductActivation
                form.Show()
                Click(form, "btnContinue")
                Assert.Equal("123456-789012-345678", Find(form, "txtLicense").Text)
                Clipboard.SetText("12345-1234x-12345")
                Click(form, "btnPaste")
                Assert.Equal("12345-1234x-12345", Find(form, "txtLicense").Text)
                Dim seen = Dialogs.Answering(DialogResult.OK, Sub()
                                                                  Click(form, "btnActivate")
                                                                  Find(form, "txtLicense").Text = "1234-5678"
                                                                  Click(form, "btnActivate")
                                                                  Click(form, "lnklblManualActiviate")
                                                                  Find(form, "txtUnlockCode").Text = "12a45"
                                                                  Click(form, "btnActivate")
                                                                  Find(form, "txtUnlockCode").Text = "1234-5678"
                                                                  Click(form, "btnActivate")
                                                              End Sub)
                Assert.Equal({"Product Activation A license number contains digits only.",
                              "Product Activation The code you entered does not have the right number of characters.",
                              "Product Activation An unlock code contains digits only.",
                              "Product Activation An unlock code has 5, 10, 15 or 16 digits."}, seen)
            End Using
        Finally
            File.Delete(LicenseFile)
        End Try
    End Sub

    ' Manual activation: the installation ID shown in blocks of four and copied, then the
    ' unlock code entered is refused by the library with its message.
    <Fact>
    Public Sub ManualActivation_UnlockCodeRefused_ShowsItsMessage()
        Using form As New ControlActivation.ProductActivation
            form.Show()
            Click(form, "btnContinue")
            Click(form, "lnklblManualActiviate")
            Assert.True(Find(form, "pnlInstallationID").Visible)
            Assert.Equal("Enter your license number and the unlock code:", Find(form, "lblEnterCode").Text)
            Dim id As String = ""
            ControlActivation.modVar.oProductActivation.nDisplayInstallationID(id)
            Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", Find(form, "txtInstallationID").Text)
            Assert.Equal(id, Find(form, "txtInstallationID").Text.Replace("-", ""))
            Click(form, "btnCopy_InstallationID")
            Assert.Equal(Find(form, "txtInstallationID").Text, Clipboard.GetText())
            Find(form, "txtUnlockCode").Text = "12345-12345"
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Click(form, "btnActivate"))
            Assert.Equal({"Product Activation " & "InstallLicense".PadRight(50) & ":-3   :Error:Execution Error - The unlock code is not valid."}, seen)
        End Using
    End Sub

    ' Try leads to the terms; Start trial is enabled only while they are accepted, and it
    ' starts the application (not installed here: its message) and closes the dialog.
    <Fact>
    Public Sub Try_TermsThenStartTrial()
        Dim form As New ControlActivation.ProductActivation
        form.Show()
        CType(Find(form, "optTry"), RadioButton).Checked = True
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Click(form, "btnContinue")))
        Assert.Equal(5S, Screens.Mode(form))
        Assert.True(Find(form, "pnlTryApplication").Visible)
        Dim startTrial = Find(form, "btnStartTrial")
        Assert.False(startTrial.Enabled)
        CType(Find(form, "optAccept"), RadioButton).PerformClick()
        Assert.True(startTrial.Enabled)
        CType(Find(form, "optDecline"), RadioButton).PerformClick()
        Assert.False(startTrial.Enabled)
        CType(Find(form, "optAccept"), RadioButton).PerformClick()
        Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Click(form, "btnStartTrial"))
        Assert.Equal({"Product Activation The application could not be started."}, seen)
        Assert.True(form.IsDisposed)
    End Sub

    ' Deactivation of the saved licence number online (refused by the library), then
    ' manually: Remove is confirmed and refused, so no removal code is shown.
    <Fact>
    Public Sub Deactivate_OnlineAndManual_LibraryRefuses()
        Try
            File.WriteAllText(LicenseFile, "123451234512345" & vbLf)
            Using form = OpenWith("Activated", 0, "")
                Assert.Equal("12345-12345-12345", Find(form, "txtDeactivateLN").Text)
                CType(Find(form, "optDeactivateYes"), RadioButton).Checked = True
                Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Click(form, "btnContinue"))
                Assert.Equal({"Product Activation " & "ReturnLicense".PadRight(50) & ":-4   :Error:Execution Error - The product is not authorized."}, seen)
                Click(form, "lnklblManualDeactivation")
                Assert.Equal(9S, Screens.Mode(form))
                seen = Dialogs.Answering(DialogResult.Yes, Sub() Click(form, "btnRemove"))
                Assert.Equal({"Product Activation Are you sure?", "Product Activation " & "RemoveLicense".PadRight(50) & ":-4   :Error:Execution Error - The product is not authorized."}, seen)
                Assert.Equal("", Find(form, "txtRemovalCode").Text)
                Assert.True(Find(form, "btnRemove").Enabled)
            End Using
        Finally
            SetLicence("None", 0, "")
            File.Delete(LicenseFile)
        End Try
    End Sub

End Class
