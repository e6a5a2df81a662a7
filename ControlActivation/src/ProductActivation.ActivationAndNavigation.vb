' Runs the activation wizard's button and link events, moving the form between screens by setting
' ScreenMode and then calling ScreenSetup to redraw for the new mode. The activate and deactivate
' paths check the license number or unlock code typed into the text boxes and call
' oProductActivation to install, activate online or return a license. A successful activation
' writes the license file. The blnUnlockCode flag is shared by the link handlers, btnActivate and
' btnBack, and decides whether btnActivate treats the input as an unlock code. Shell launches of
' URLs, mail and help are wrapped so that a failure shows a settings message instead of throwing.
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    ' Control variables

    '*** Link activation ***'


    Private Sub lnklblSupportWebText_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblSupportWebText.LinkClicked
        ' Process.Start hands the URL to the shell, so any failure to launch shows the no-internet
        ' message rather than an exception.
        Try
            Process.Start(My.Settings.Support_URL)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub lnklblSupportEmailText_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblSupportEmailText.LinkClicked
        Try
            ' The mailto: prefix makes the shell open the default mail client with the support
            ' address filled in.
            Process.Start("mailto:" & My.Settings.Support_Email)
        Catch
            MessageBox.Show(My.Settings.Text_Email_Client_Not_Present, My.Settings.CA_Information)
            Return
        End Try
    End Sub

    Private Sub lnklblManualActiviate_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblManualActiviate.LinkClicked
        ' Manual activation

        If Not blnUnlockCode Then
            ' The flag makes this run only once per visit: the prompt changes and the unlock-code
            ' panel appears, and btnActivate then reads txtUnlockCode when it is not empty.
            lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode

            pnlInstallationID.Visible = True
            blnUnlockCode = True
        End If
    End Sub

    Private Sub lnklblWebActivate_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblWebActivate.LinkClicked
        ' display the unlock code panel
        If Not blnUnlockCode Then
            ' Same one-time switch to unlock-code entry as the manual link, so the user can type
            ' the code the web page returns.
            lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode
            pnlInstallationID.Visible = True
            blnUnlockCode = True
        End If

        ' Web activation
        Try
            ' The activation page opens whether or not the panel was already showing.
            Process.Start(oProductActivation.ActivateURL)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub lnklblRegisterOnline_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblRegisterOnline.LinkClicked
        ' Launch the registration site

        If (My.Settings.Application_Force_Registration = "After") Then
            ' The registration page opens only when the setting equals "After". Computer ID and
            ' license number are appended to the query string as they stand.
            Try
                Process.Start(My.Settings.Application_Register_URL & "?SiteID=" & oProductActivation.ComputerID & "&serial=" & oProductActivation.LicenseNumber)
            Catch
                MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
            End Try
        End If

        ' The form closes whether or not the page was opened.
        CloseDown()
    End Sub

    ''' <summary>
    ''' Checks the license box the same way as btnActivate's license branch and activates online. It
    ''' writes the license file only when nInternetActivate returns 0. It returns False on bad
    ''' input, on an exception or on a non-zero result, and returns True only after the file is
    ''' written.
    ''' </summary>
    Private Function ActivateAfterregistration() As Boolean

        ' Sets up the web proxy if required
        SetupWebProxy(oCA)

        Dim strLicense As String

        ' Remove any delimiters and ensure there are the correct number of digits
        strLicense = oProductActivation.RemoveDelimiters(txtLicense.Text)

        ' The result defaults to False, so each Exit Function below reports failure.
        ActivateAfterregistration = False

        ' only numbers allowed in a license number
        If Not IsNumeric(strLicense) Then
            MessageBox.Show(My.Settings.CA_License_Only_Numbers, My.Settings.CA_Information)
            Exit Function
        End If
        ' Check that the correct number of characters has been entered
        If Not (strLicense.Length = 15 Or strLicense.Length = 18) Then
            ' Only 15- or 18-character numbers get through, after delimiters are removed. For
            ' example, 15 digits pass and 16 fail.
            MessageBox.Show(My.Settings.CA_License_Not_Enough_Digits, My.Settings.CA_Information)
            Exit Function
        End If

        Try
            ' startup progress bar
            PanelProgress.Visible = False
            ' The timer starts before the blocking activation call, and the DoEvents calls let
            ' pending window messages be handled first.
            tmrProgress.Enabled = True

            Dim i As Integer

            Application.DoEvents()
            For i = 1 To 100 Step 1
                Application.DoEvents()
            Next

            ' Activate the license
            Dim nResult As Integer

            nResult = 0
            ' online activation
            Try
                ' Any non-zero code counts as failure. The Finally stops the timer on every exit
                ' from this block.
                nResult = oProductActivation.nInternetActivate(strLicense)
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Settings.CA_Information)
                Exit Function
            Finally
                PanelProgress.Visible = False
                tmrProgress.Enabled = False
            End Try

            Application.DoEvents()

            ' A non-zero result leaves the function returning False, without writing the license
            ' file.
            If nResult <> 0 Then Exit Function

        Catch ex As Exception

            PanelProgress.Visible = False
            tmrProgress.Enabled = False
            MessageBox.Show(ex.Message, My.Settings.CA_Information)

            Exit Function
        End Try

        ' Write the license file
        oProductActivation.WriteLicenseFile(strLicense)
        ' Reached only when nInternetActivate returned 0 and the file was written.
        ActivateAfterregistration = True
    End Function

    ''' <summary>
    ''' Has two paths. The unlock-code path installs a code with nInstallLicense and sets ScreenMode
    ''' to 2 on success or 3 on failure. The license path checks the registration server, may divert
    ''' to registration mode 10, and then activates online. Both paths end by writing the license
    ''' file when the license box is not empty, then redraw with ScreenSetup.
    ''' </summary>
    Private Sub btnActivate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnActivate.Click
        ' Sets up the web proxy if required
        SetupWebProxy(oCA)

        Dim strLicense As String
        Dim strUnlockCode As String
        Dim strRawLicense As String

        ' Remove any delimiters and ensure there are the correct number of digits
        strLicense = oProductActivation.RemoveDelimiters(txtLicense.Text)
        strUnlockCode = oProductActivation.RemoveDelimiters(txtUnlockCode.Text)

        ' The unlock-code path is taken when the unlock panel was switched on and a code was
        ' typed, or whenever ScreenMode is 8, even with an empty code box.
        If (blnUnlockCode And Not (strUnlockCode = "")) Or ScreenMode = 8 Then ' License, ok let's assume we're installing a license not activating.

            ' only numbers allowed in an UnlockCode number
            If Not IsNumeric(strUnlockCode) Then
                MessageBox.Show(My.Settings.CA_UnlockCode_Only_Numbers, My.Settings.CA_Information)
                Exit Sub
            End If
            ' Check that the correct number of characters has been entered
            If Not (strUnlockCode.Length = 5 Or strUnlockCode.Length = 10 Or strUnlockCode.Length = 15 Or strUnlockCode.Length = 16) Then
                ' Accepted unlock-code lengths after delimiters are removed are 5, 10, 15 and 16.
                ' For example, a 12-digit code is rejected.
                MessageBox.Show(My.Settings.CA_UnlockCode_Not_Enough_Digits, My.Settings.CA_Information)
                Exit Sub
            End If

            ' Activate the license
            Dim nResult As Integer

            nResult = 0

            Try
                nResult = oProductActivation.nInstallLicense(strUnlockCode)

            Catch ex As Exception


                MessageBox.Show(ex.Message, My.Settings.CA_Information)
                Exit Sub
            End Try

            If nResult <> 0 Then
                ' On failure it exits without ScreenSetup or writing the file, so the mode change
                ' takes effect only when the screen is next set up.
                ScreenMode = 3
                Exit Sub
            Else
                ScreenMode = 2
            End If

        Else
            ' only numbers allowed in a license number
            If Not IsNumeric(strLicense) Then
                MessageBox.Show(My.Settings.CA_License_Only_Numbers, My.Settings.CA_Information)
                Exit Sub
            End If
            ' Check that the correct number of characters has been entered
            If Not (strLicense.Length = 15 Or strLicense.Length = 18) Then
                MessageBox.Show(My.Settings.CA_License_Not_Enough_Digits, My.Settings.CA_Information)
                Exit Sub
            End If
            ' CheckRegistration receives the encrypted license, and its reply is decrypted before
            ' it is compared.
            strRawLicense = oProductActivation.Encrypt(strLicense)

            ' Check the vendor site to work out if already registered etc
            Dim strResponse As String
            strResponse = ""
            Try
                ' Any exception during the check stops activation with the code-30 message.
                strResponse = oProductActivation.Decrypt(oCA.CheckRegistration(strRawLicense))

            Catch ex As Exception
                ' 30 return code suitable for no license code match - at activation level
                MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
                Exit Sub
            End Try

            ' display message relevant on the checkregistration string returned
            Select Case strResponse
                ' Shows the notice and then still goes on to online activation below. Replies that
                ' match no Case, including an empty one, also go on to activation.
                Case "REGISTERED"
                    MessageBox.Show("This code has already been registered.", My.Settings.Application_Name, MessageBoxButtons.OK)
                Case "ALLOWED"
                    ' registration optional message
                    Dim dlgResult As DialogResult
                    ' Answering No falls through to activation, and Yes moves to registration mode
                    ' 10 without activating.
                    dlgResult = MessageBox.Show(My.Settings.Text_Registration_option, My.Settings.Application_Name, MessageBoxButtons.YesNo)
                    If dlgResult = DialogResult.Yes Then
                        ScreenMode = 10
                        ScreenSetup()
                        Exit Sub
                    End If

                Case "FORCED"
                    ' registration required message
                    MessageBox.Show(My.Settings.Text_Registration_Required, My.Settings.Application_Name, MessageBoxButtons.OK)
                    ' A forced registration always moves to mode 10 and skips activation for now.
                    ScreenMode = 10
                    ScreenSetup()
                    Exit Sub

            End Select

            Try
                ' startup progress bar
                ' open activate 
                PanelProgress.Visible = False
                ' Same progress and message-pumping sequence as in ActivateAfterregistration, with
                ' the Finally stopping the timer on every exit.
                tmrProgress.Enabled = True

                Application.DoEvents()
                Dim i As Integer
                For i = 1 To 100 Step 1
                    Application.DoEvents()
                Next

                ' Activate the license
                Dim nResult As Integer

                nResult = 0
                Try

                    nResult = oProductActivation.nInternetActivate(strLicense)

                Catch ex As Exception


                    MessageBox.Show(ex.Message, My.Settings.CA_Information)
                    Exit Sub
                Finally
                    PanelProgress.Visible = False
                    tmrProgress.Enabled = False
                End Try
                Application.DoEvents()


                ' A non-zero result returns without writing the license file or changing screens.
                If nResult <> 0 Then Exit Sub    ' error with activation - do not carry out the rest of the activation
            Catch ex As Exception


                PanelProgress.Visible = False
                tmrProgress.Enabled = False

                MessageBox.Show(ex.Message, My.Settings.CA_Information)
                Exit Sub
            End Try


            ' Only mode 1 is remapped after a successful activation: to registration mode 10 when
            ' the setting is "After", otherwise to 2. Other modes stay as they are.
            Select Case ScreenMode
                Case 1


                    If My.Settings.Application_Force_Registration = "After" Then
                        ScreenMode = 10
                    Else
                        ScreenMode = 2
                    End If


            End Select

        End If

        ' write the license to a file 
        If strLicense.Length > 0 Then
            ' In the unlock-code path this also writes whatever was left in the license box.
            oProductActivation.WriteLicenseFile(strLicense)
        End If

        ScreenSetup()
    End Sub

    ''' <summary>
    ''' Clearing the flag lets the manual and web links show the unlock panel again and returns
    ''' btnActivate to the license path.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
        blnUnlockCode = False
        ' ...back
        Select Case ScreenMode
            ' Activation or trial
            Case Mode.ActivateApplication
                ' A ScreenPurpose other than "Install" or "Trial" leaves ScreenMode unchanged,
                ' though the screen is still set up again.
                Select Case ScreenPurpose
                    Case ("Install") : ScreenMode = Mode.ActivationRequired
                    Case ("Trial") : ScreenMode = Mode.TrialApplication
                End Select
                ScreenSetup()

            Case Mode.TryApplication
                Select Case ScreenPurpose
                    Case ("Install") : ScreenMode = Mode.ActivationRequired
                    Case ("Trial") : ScreenMode = Mode.TrialApplication
                End Select
                ScreenSetup()

            ' Manual activation and deactivation and export all return to the deactivate screen.
            Case Mode.ManualActivation, Mode.ManualDeactivation, Mode.ExportCertificate
                ScreenMode = Mode.DeactivateApplication
                ScreenSetup()

            Case Mode.DeactivateApplication
                ScreenMode = Mode.TrialApplication
                ScreenSetup()

            Case Mode.RegisterApplication
                ScreenMode = Mode.CheckRegistration
                ScreenSetup()

            Case Mode.CheckRegistration
                ScreenMode = Mode.ActivateApplication
                ScreenSetup()

            Case Mode.ImportCertificate
                ' Import returns to the screen it serves, chosen by blnDeactivateImportLicense.
                If blnDeactivateImportLicense Then
                    ScreenMode = Mode.DeactivateApplication
                Else

                    ScreenMode = Mode.ActivateApplication
                End If
                ScreenSetup()
        End Select
    End Sub

    ''' <summary>
    ''' Every mode listed closes the form. Modes not listed, such as TrialApplication, leave the
    ''' form open.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' No, cancel
        Select Case ScreenMode
            Case Mode.ActivationRequired : CloseDown()
            Case Mode.ActivateApplication : CloseDown()
            Case Mode.SuccessfulActivation, Mode.UnsuccessfulActivation : CloseDown()
            Case Mode.CheckRegistration : CloseDown()
            Case Mode.RegisterApplication : CloseDown()
            Case Mode.TryApplication : CloseDown()
            Case Mode.DeactivateApplication : CloseDown()
            Case Mode.ManualActivation : CloseDown()
            Case Mode.ManualDeactivation : CloseDown()
            Case Mode.ImportCertificate : CloseDown()
            Case Mode.ExportCertificate : CloseDown()
            Case Mode.EmbeddedBuy : CloseDown()
            Case Mode.ActivateAfterPurchase : CloseDown()
        End Select
    End Sub

    ''' <summary>
    ''' Acts on the option picked on the current screen. On screens not listed here Continue does
    ''' nothing.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnContinue.Click
        ' ...Continue
        Select Case ScreenMode
            Case Mode.ActivationRequired
                If optActivate.Checked Then
                    ScreenMode = Mode.ActivateApplication
                    ScreenSetup()
                ElseIf optTry.Checked Then
                    ' ...the trial terms: btnStartTrial starts the trial once they are accepted
                    ScreenMode = Mode.TryApplication
                    ScreenSetup()
                ElseIf optBuy.Checked Then
                    ' ...buy
                    If _FSsupported Then
                        ' Records the mode the buy screen was entered from before switching to the
                        ' embedded buy screen.
                        _screenModeBeforeBuy = ScreenMode
                        ScreenMode = Mode.EmbeddedBuy
                        ScreenSetup()
                    Else
                        Try
                            Process.Start(My.Settings.Application_Purchase_URL)
                        Catch
                            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
                        End Try
                        CloseDown()
                    End If

                End If


            Case Mode.TrialApplication
                If optTrialActivate.Checked Then
                    ScreenMode = Mode.ActivateApplication
                    ScreenSetup()
                ElseIf optTrialTry.Checked Then
                    ' ...the trial terms: btnStartTrial starts the trial once they are accepted
                    ScreenMode = Mode.TryApplication
                    ScreenSetup()
                ElseIf optTrialBuy.Checked Then
                    ' ...buy
                    If _FSsupported Then
                        _screenModeBeforeBuy = ScreenMode
                        ScreenMode = Mode.EmbeddedBuy
                        ScreenSetup()
                    Else
                        Try
                            Process.Start(My.Settings.Application_Purchase_URL)
                        Catch
                            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
                        End Try
                        CloseDown()
                    End If


                ElseIf optTrialDeactivate.Checked Then

                    ScreenMode = Mode.DeactivateApplication
                    ScreenSetup()
                    ' The Back button is forced visible after ScreenSetup has run for the
                    ' deactivate screen.
                    btnBack.Visible = True
                End If


            Case Mode.RegisterApplication
                Dim Retlicense As Boolean


                ' True moves to mode 2 and hides the registration table. False with Retlicense
                ' still False moves to mode 3. False with Retlicense True leaves the screen as it
                ' is.
                If Registration_Process(Retlicense) Then
                    ScreenMode = 2
                    tblRegistration.Visible = False
                    ScreenSetup()
                ElseIf Retlicense = False Then
                    ScreenMode = 3
                    ScreenSetup()
                End If

            Case Mode.DeactivateApplication
                If optDeactivateNo.Checked Then
                    ' ...no, start app
                    Try
                        ' The form closes even when the application fails to start.
                        RunApplication()
                    Catch
                        MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
                    End Try

                    CloseDown()


                ElseIf optDeactivateYes.Checked Then


                    ' ...yes

                    ' Remove any delimiters and ensure there are the correct number of digits
                    Dim strLicense As String
                    ' The license check uses the same rule as activation: non-empty, 15 or 18
                    ' characters, and numeric.
                    strLicense = oProductActivation.RemoveDelimiters(txtDeactivateLN.Text)

                    If strLicense = "" Or Not (strLicense.Length = 15 Or strLicense.Length = 18) Or Not IsNumeric(strLicense) Then
                        MessageBox.Show(My.Settings.CA_Cannot_Retrieve_Deactiavate, My.Settings.CA_Information)
                        Exit Sub
                    End If

                    ' Display progress bar
                    PanelProgress.Visible = False
                    tmrProgress.Enabled = True

                    Application.DoEvents()


                    Dim i As Integer
                    For i = 1 To 100 Step 1
                        Application.DoEvents()
                    Next


                    ' Deactivate the license
                    Dim nResult As Integer

                    nResult = 0

                    Try


                        ' An exception stops the timer and reports the message. Otherwise the
                        ' timer is stopped below after the call.
                        nResult = oProductActivation.nReturnLicense(strLicense)

                    Catch ex As Exception


                        PanelProgress.Visible = False
                        tmrProgress.Enabled = False
                        MessageBox.Show(ex.Message, My.Settings.CA_Information)
                        Exit Sub
                    End Try
                    Application.DoEvents()


                    PanelProgress.Visible = False
                    tmrProgress.Enabled = False

                    ' Only a 0 result confirms and closes. A non-zero result leaves the form open
                    ' with no message here.
                    If nResult = 0 Then
                        MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)
                        CloseDown()
                        Exit Sub
                    End If

                End If

        End Select
    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste.Click
        ' paste the clipboard into the license number
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then

            ' Only text data replaces the license box, and any other clipboard format is ignored.
            txtLicense.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If

    End Sub

    ''' <summary>
    ''' Reached only after optAccept has enabled this button. The form closes even if launching
    ''' fails.
    ''' </summary>
    Private Sub btnStartTrial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartTrial.Click
        ' ...start trial
        Try
            RunApplication()
        Catch
            MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
        End Try

        CloseDown()
    End Sub

    Private Sub picVendorLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVendorLogo.Click
        ' Launch the vendor website URL
        Try
            Process.Start(My.Settings.Application_Website_URL)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub optAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optAccept.Click
        ' Together with optDecline, this turns btnStartTrial on or off according to the
        ' trial-terms choice.
        If optAccept.Checked Then
            btnStartTrial.Enabled = True
        End If
    End Sub

    Private Sub optDecline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optDecline.Click
        If optDecline.Checked Then
            btnStartTrial.Enabled = False
        End If
    End Sub

    Private Sub CloseDown()
        ' Close runs the form's closing events, and Dispose then releases the form and its
        ' controls.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        Try
            Process.Start(My.Settings.CA_Help_Filename)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub
End Class
