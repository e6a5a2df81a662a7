' Loads the activation form: it reads a "-c" command-line argument, audits the license through
' oProductActivation, and picks a starting screen and its wording from the reported LicenseStatus.
' ScreenConfigure fills texts and link visibility from settings and from whether certificates are
' used, then lays out the fixed dialog; VersionConfigure can throw to abort the load. Proxy values
' read from file are copied into oProductActivation before SetupWebProxy runs. The command may
' then override ScreenMode, and ScreenSetup runs last so it sees the final ScreenMode and
' ScreenPurpose.
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    Private Sub ProductActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sCommand As String
        Dim nReturnCode As Integer
        Dim workLicenseAudit As Integer
        Dim ErrorText As String
        Dim commandLineArguments() As String = Environment.GetCommandLineArgs()

        sCommand = ""
        ' Every "-c" followed by a value overwrites sCommand, so if it repeats the last one wins;
        ' a trailing "-c" with nothing after it is ignored by the bounds check.
        For argumentIndex As Integer = 0 To commandLineArguments.Length - 1
            If commandLineArguments(argumentIndex) = "-c" AndAlso argumentIndex + 1 < commandLineArguments.Length Then
                sCommand = commandLineArguments(argumentIndex + 1)
            End If
        Next

        workLicenseAudit = 0
        nReturnCode = 0
        ErrorText = ""

        ' Any exception from the audit becomes its message text, which is then shown before the
        ' form closes; the returned value and nReturnCode are not checked in this method.
        Try
            workLicenseAudit = oProductActivation.nAuditLicense(nReturnCode)
        Catch ex As Exception
            ErrorText = ex.Message
        End Try

        If ErrorText <> "" Then
            MessageBox.Show(ErrorText, My.Settings.CA_Information)
            CloseDown()
            Exit Sub
        End If

        ' And, not AndAlso, so both sides are always evaluated; the flag drives the bundle
        ' audience filter here and the coupon labels in the trial branch below.
        Dim IsMonthlyEvaluation As Boolean = ((oProductActivation.LicenseStatus = "Evaluation-Ok") And (My.Settings.FASTSPRING_STORE.Contains("lornetra")))
        Dim audienceFilter As String = ""
        If IsMonthlyEvaluation Then
            audienceFilter = "PLUGINTRIALV180"
        End If

        ' Receives an empty filter unless the monthly-evaluation condition holds.
        FillBundleDatas(audienceFilter)

        Me.Text = My.Settings.Application_Name
        blnCreateForm = True
        PanelProgress.Visible = False

        ' VersionConfigure can throw ApplicationException and nothing here catches it, so the
        ' exception leaves the Load handler and the screen setup below never runs.
        VersionConfigure()
        ScreenConfigure()

        ' Status strings are matched exactly; a status not listed in any case leaves ScreenMode
        ' and ScreenPurpose as they were before this method ran.
        Select Case oProductActivation.LicenseStatus
            Case "Activated", "Lease-Activated"
                optTrialDeactivate.Visible = True
                Dim cVar As String = My.Settings.Deactivate_Ask
                ' The same mode that the "deactivate" command selects further down.
                ScreenMode = 7
                blnLicenseDeactivate = True
                ScreenPurpose = "Activated"
            Case "None", "Deactivated", "Indeterminate"
                ' Install screen: the three option texts are the setting text followed by the
                ' application name.
                ScreenMode = 0
                ScreenPurpose = "Install"
                optActivate.Text = My.Settings.Text_PanelMain_ActivationRequired_Activate & " " & My.Settings.Application_Name
                optTry.Text = My.Settings.Text_PanelMain_ActivationRequired_Try & " " & My.Settings.Application_Name
                optBuy.Text = My.Settings.Text_PanelMain_ActivationRequired_Buy & " " & My.Settings.Application_Name
            Case "Evaluation-Ok", "Evaluation-Expired", "Lease-Expired"
                ScreenMode = 6
                ScreenPurpose = "Trial"
                optTrialDeactivate.Enabled = False
                optTrialDeactivate.Visible = False

                ' Bar range is 0 to Trial_Period_Days; expired statuses show 0, otherwise
                ' LicensePeriod is clamped into range. With 30 trial days, a period of 45 shows
                ' 30, -2 shows 0, and 12 shows 12.
                With Me.prgTrialPeriod
                    .Maximum = My.Settings.Trial_Period_Days
                    .Minimum = 0
                    .Step = 1
                    If oProductActivation.LicenseStatus = "Evaluation-Expired" _
                        Or oProductActivation.LicenseStatus = "Lease-Expired" Then
                        .Value = 0
                    Else
                        .Value = IIf(oProductActivation.LicensePeriod < 0, 0, _
                            IIf(oProductActivation.LicensePeriod > My.Settings.Trial_Period_Days, My.Settings.Trial_Period_Days, oProductActivation.LicensePeriod))
                    End If
                End With

                Dim workPeriodDescriptor As String = ""
                Dim workPeriodTypeDescriptor As String = ""

                ' Trial and Demo give the same wording. An unmatched PeriodType leaves both
                ' strings empty, so the unit is not "Day" and the per-use templates are chosen
                ' below.
                Select Case oProductActivation.PeriodType
                    Case "Lease"
                        workPeriodDescriptor = My.Settings.Text_LeaseLeft
                        workPeriodTypeDescriptor = "Day"
                    Case "Trial"
                        workPeriodDescriptor = My.Settings.Text_TrialLeft
                        workPeriodTypeDescriptor = "Day"
                    Case "Demo"
                        workPeriodDescriptor = My.Settings.Text_TrialLeft
                        workPeriodTypeDescriptor = "Day"
                    Case "Uses"
                        workPeriodDescriptor = My.Settings.Text_LeaseLeft
                        workPeriodTypeDescriptor = "Use"
                End Select

                Dim workPeriodLength As Integer = 0

                ' Only negative values are raised to 0; unlike the progress bar there is no upper
                ' clamp, so with 30 trial days a period of 45 shows 45 in the text while the bar
                ' stops at 30.
                workPeriodLength = IIf(oProductActivation.LicensePeriod < 0, 0, oProductActivation.LicensePeriod)

                Dim workLeft As String
                Dim workTry As String

                ' Four templates: singular or plural, by day or by use. A period of 1 in days
                ' picks TrialLeft1; 0 takes the plural branch and picks TrialLeft2.
                If workPeriodLength = 1 Then
                    If workPeriodTypeDescriptor = "Day" Then
                        workLeft = My.Settings.Text_TrialLeft1
                        workTry = My.Settings.Text_PanelMain_TrialActivate_Try1
                    Else
                        workLeft = My.Settings.Text_TrialLeft3
                        workTry = My.Settings.Text_PanelMain_TrialActivate_Try3
                    End If
                Else
                    If workPeriodTypeDescriptor = "Day" Then
                        workLeft = My.Settings.Text_TrialLeft2
                        workTry = My.Settings.Text_PanelMain_TrialActivate_Try2
                    Else
                        workLeft = My.Settings.Text_TrialLeft4
                        workTry = My.Settings.Text_PanelMain_TrialActivate_Try4
                    End If
                End If

                ' Replace is case-sensitive by default, so placeholders must match these bracketed
                ' names exactly.
                workLeft = Replace(workLeft, "[PeriodType]", workPeriodDescriptor)
                workLeft = Replace(workLeft, "[PeriodLength]", workPeriodLength.ToString)

                ' Expired statuses replace the remaining-count text with a fixed expired title.
                Select Case oProductActivation.LicenseStatus
                    Case "Evaluation-Expired"
                        Me.grpTrailPeriod.Text = My.Settings.CA_Eval_Expired
                    Case "Lease-Expired"
                        Me.grpTrailPeriod.Text = My.Settings.CA_Lease_Expired
                    Case Else
                        Me.grpTrailPeriod.Text = workLeft
                End Select

                workTry = Replace(workTry, "[PeriodType]", workPeriodDescriptor)
                workTry = Replace(workTry, "[Application]", My.Settings.Application_Name)
                workTry = Replace(workTry, "[PeriodLength]", workPeriodLength.ToString)

                ' Uses the raw LicensePeriod, so a period of 0 or below hides the try option even
                ' when the status is Evaluation-Ok.
                If oProductActivation.LicensePeriod <= 0 Then
                    optTrialTry.Enabled = False
                    optTrialTry.Visible = False
                End If

                optTrialActivate.Text = My.Settings.Text_PanelMain_TrialActivate_Activate & " " & My.Settings.Application_Name
                optTrialTry.Text = workTry
                optTrialBuy.Text = My.Settings.Text_PanelMain_TrialActivate_Buy & " " & My.Settings.Application_Name
                optTrialDeactivate.Text = My.Settings.Text_PanelMain_TrialActivate_Deactivate & " " & My.Settings.Application_Name

                ' TrialType is a form-level field filled from the title template for use outside
                ' this method.
                TrialType = My.Settings.Text_Title_TrialApplication
                TrialType = Replace(TrialType, "[TrialType]", workPeriodDescriptor)

                ' Coupon labels are only ever made visible here; nothing in this method hides
                ' them.
                if IsMonthlyEvaluation then
                    lblCouponOffer.Visible = true
                    lblCouponOfferDetail.Visible = true
                    lblCouponOffer.Text = My.Settings.FASTSPRING_COUPON_OFFER
                    lblCouponOfferDetail.Text = My.Settings.FASTSPRING_COUPON_OFFER_DETAILS
                end if
        End Select

        ' Defaults of empty and zero mean that if ReadProxyFile leaves the address empty, none of
        ' the proxy properties are changed; credentials are copied only when a username is
        ' present.
        Dim workProxyAddress As String = ""
        Dim workProxyPort As Integer = 0
        Dim workProxyUsername As String = ""
        Dim workProxyPassword As String = ""

        oProductActivation.ReadProxyFile(workProxyAddress, workProxyPort, workProxyUsername, workProxyPassword)
        If workProxyAddress <> "" Then
            oProductActivation.ProxyPort = workProxyAddress
            oProductActivation.PortNumber = workProxyPort
            If workProxyUsername <> "" Then
                oProductActivation.ProxyUsername = workProxyUsername
                oProductActivation.ProxyPassword = workProxyPassword
            End If
        End If

        ' Runs after the proxy values are copied, whether or not a proxy was found.
        Call SetupWebProxy(oCA)

        ' For "buy", the mode chosen from the license status is saved in _screenModeBeforeBuy
        ' before switching to mode 13. Without _FSsupported, the purchase URL is opened through
        ' the shell, and any failure is reported as a missing internet connection.
        If sCommand = "buy" Then
            If _FSsupported Then
                _screenModeBeforeBuy = ScreenMode
                ScreenMode = 13
            Else
                Try

                    System.Diagnostics.Process.Start(My.Settings.Application_Purchase_URL)

                Catch

                    MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)

                End Try
                CloseDown()
            End If
        ElseIf sCommand = "activate" Then
            ' Command overrides ignore the license status; an unrecognised command keeps the
            ' status-based mode.
            ScreenMode = 1
        ElseIf sCommand = "deactivate" Then
            ScreenMode = 7
        End If
        ' Runs last so that it sees the final ScreenMode, including any command-line override.
        ScreenSetup()

    End Sub

    ''' <summary>
    ''' The value from nReturnVersion is discarded. Version has its dots removed and is read with
    ''' CDec, so leftover non-digit text or an empty string makes CDec throw. At or above the
    ''' threshold, nGetHostName must return 0; otherwise an ApplicationException carrying the
    ''' settings message is thrown to the Load handler.
    ''' </summary>
    Private Sub VersionConfigure()

        Dim CpError As ApplicationException
        Dim rc As Integer

        rc = oProductActivation.nReturnVersion()
        If CDec(oProductActivation.Version.Replace(".", "")) >= 593 Then
            rc = oProductActivation.nGetHostName()
            If rc <> 0 Then
                CpError = New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
                Throw CpError
            End If
        End If
    End Sub

    Private Sub ScreenConfigure()

        ' The logo path is the startup folder joined with the icon file name from settings.
        picVendorLogo.ImageLocation = Application.StartupPath & "\" & My.Settings.Application_Icon

        '     Panel Terms---------

        rtbTermsAndConditions.Text = My.Settings.Application_TermsAndConditions


        '     Panel Deactivate----
        rtbDeactivateNotes.Text = My.Settings.Text_PanelMain_DeActivateApplication_Notes

        '     Panel Activiation---
        rtbActivateNotes.Text = My.Settings.Text_PanelMain_ActivateApplication_Notes

        lblTryApplicationText.Text = My.Settings.Text_PanelMain_TryApplication_Info
        rtbManualDeActivationNotes.Text = My.Settings.Text_PanelMain_ManualDeActivation_Notes

        '     Force Registration --
        If My.Settings.Application_Force_Registration = "After" Then
            ' The registration link gets text only when the setting is exactly "After"; otherwise
            ' it is blanked.
            lnklblRegisterOnline.Text = My.Settings.Text_PanelMain_SuccessfulRegistration_RegisterOnline
        Else
            lnklblRegisterOnline.Text = ""
        End If

        Dim workUsesLicense As Integer

        ' Failures fall back to 0, which selects the non-certificate link set below.
        Try
            workUsesLicense = oProductActivation.nUsesLicenseCertificate()
        Catch ex As Exception
            workUsesLicense = 0
        End Try

        Try
            ' workGetActivationMethod is a form-level field, so this result is kept for other
            ' members; a failure stores 0.
            workGetActivationMethod = oProductActivation.nGetActivationMethod()
        Catch ex As Exception
            workGetActivationMethod = 0
        End Try

        ' Every activation and deactivation link is cleared and hidden first, so only those
        ' enabled below appear; a value other than 0 or 1 leaves them all hidden except manual
        ' deactivation.
        lnklblManualActiviate.Text = ""
        lnklblWebActivate.Text = ""
        lnklblImportCertificate.Text = ""
        lnklblWebActivate2.Text = ""

        lnklblManualActiviate.Visible = False
        lnklblWebActivate.Visible = False
        lnklblImportCertificate.Visible = False
        lnklblWebActivate2.Visible = False

        lnklblManualDeactivation.Text = ""
        lnklblManualUnlock.Text = ""
        lnklblExportCertificate.Text = ""
        lnklblImportCertificate2.Text = ""
        lnklblWebDeactivate.Text = ""

        lnklblManualDeactivation.Visible = False
        lnklblManualUnlock.Visible = False
        lnklblExportCertificate.Visible = False
        lnklblImportCertificate2.Visible = False
        lnklblWebDeactivate.Visible = False

        Select Case workUsesLicense
            ' Without certificates, the two activate flags show manual and web activation, and the
            ' second deactivate flag shows manual unlock.
            Case 0
                If My.Settings.Flag_PanelMain_ActivateApplication_Show_Option1 = True Then
                    lnklblManualActiviate.Text = My.Settings.Text_PanelMain_ActivateApplication_ManualActivate
                    lnklblManualActiviate.Visible = True
                End If
                If My.Settings.Flag_PanelMain_ActivateApplication_Show_Option2 = True Then
                    lnklblWebActivate.Text = My.Settings.Text_PanelMain_ActivateApplication_WebActivate
                    lnklblWebActivate.Visible = True
                End If
                If My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option2 Then
                    lnklblManualUnlock.Text = My.Settings.Text_PanelMain_ActivateApplication_ManualUnlock
                    lnklblManualUnlock.Visible = True
                End If

            ' With certificates, the same flags instead show the import links on both panels and
            ' the web certificate links.
            Case 1
                If My.Settings.Flag_PanelMain_ActivateApplication_Show_Option1 = True Then
                    lnklblImportCertificate.Text = My.Settings.Text_PanelMain_ActivateApplication_ImportCertificate
                    lnklblImportCertificate.Visible = True
                    lnklblImportCertificate2.Text = My.Settings.Text_PanelMain_ActivateApplication_ImportCertificate
                    lnklblImportCertificate2.Visible = True
                End If
                If My.Settings.Flag_PanelMain_ActivateApplication_Show_Option2 = True Then
                    lnklblWebActivate2.Text = My.Settings.Text_PanelMain_ImportCertificate_WebActivateCertificate
                    lnklblWebActivate2.Visible = True
                End If
                If My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option2 Then
                    lnklblWebDeactivate.Visible = True
                    lnklblWebDeactivate.Text = My.Settings.Text_PanelMain_ExportCertificate_WebDeactivateCertificate
                End If

        End Select

        ' Manual deactivation depends only on its own flag, not on certificate use.
        If My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option1 = True Then
            lnklblManualDeactivation.Text = My.Settings.Text_PanelMain_DeActivateApplication_ManualDeactivate
            lnklblManualDeactivation.Visible = True
        End If
        '     Set master Form size--
        With Me
            ' This size is replaced below by one computed from the group boxes.
            .Size = New System.Drawing.Size(648, 452)
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            .MinimizeBox = False
            .MaximizeBox = False
            .AcceptButton = btnContinue
            .CancelButton = btnCancel
            .HelpButton = True
            .CenterToScreen()
        End With

        With hlpControlActivation
            .HelpNamespace = My.Settings.CA_Help_Filename
        End With

        With Me.grpLeft
            .Location = New Point(2, 1)
            .Size = New Size(150, 412)
            .AutoSize = True
        End With

        ' Captured after AutoSize is enabled; the top and bottom groups are placed 4 pixels to the
        ' right of grpLeft, so with a width of 150 they start at x = 154.
        leftGroupWidth = Me.grpLeft.Size.Width
        leftGroupHeight = Me.grpLeft.Size.Height

        With Me.grpTop
            .Location = New Point(leftGroupWidth + 4, 1)
            .Size = New Size(482, 42)
            .AutoSize = True
        End With

        With Me.grpBottom
            ' Uses grpBottom's height before the next line resizes it, aligning its bottom edge
            ' with grpLeft's bottom.
            .Location = New Point(leftGroupWidth + 4, leftGroupHeight - Me.grpBottom.Size.Height)
            .Size = New Size(482, 48)
            .AutoSize = True
        End With

        With Me.PicActSuccess
            ' Success and failure pictures share one location and overlap; which one shows is
            ' decided elsewhere.
            .Location = New Point(191, 81)
        End With

        With Me.PicActFailure
            .Location = New Point(191, 81)
        End With

        With Me
            ' With the sizes assigned above, 150 + 482 + 22 gives a width of 654 and 412 + 36 a
            ' height of 448, unless AutoSize has changed the groups.
            .Size = New Size(grpLeft.Size.Width + grpBottom.Size.Width + 22, grpLeft.Size.Height + 36)
        End With

        With Me.grpBottom
            ' Set after the form size is computed, so the form width still reflects the 482 used
            ' above.
            .Width = Me.pnlActivationRequired.Size.Width
        End With

        '     Panel Deactivate Confirm============
        lblEnterProofOfRemovalCode.Text = My.Settings.Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode

        '     Panel Activate Import================
        lblEnterLicenseCertificate.Text = My.Settings.Text_PanelMain_ImportCertificate_EnterActivationCertificate
        ' These certificate-panel texts are set whatever the certificate mode is; the web links
        ' get their text again here while their visibility from above stays unchanged.
        btnImportCertificate.Text = My.Settings.Text_PanelMain_ImportCertificate_Import
        lblInstallationID3.Text = My.Settings.Text_PanelMain_ActivateApplication_InstallationID
        lblImportLN.Text = My.Settings.Text_PanelMain_ActivateApplication_LicenseNumber
        lnklblWebActivate2.Text = My.Settings.Text_PanelMain_ImportCertificate_WebActivateCertificate
        rtbImportNotes.Text = My.Settings.Text_PanelMain_ImportCertificate_Notes

        '     Panel Deactivate Export===============
        lblEnterRemovalCertificate.Text = My.Settings.Text_PanelMain_ExportCertificate_EnterLicenseNumber
        lblExportLN.Text = My.Settings.Text_PanelMain_ActivateApplication_LicenseNumber
        btnExportCertificate.Text = My.Settings.Text_PanelMain_ExportCertificate_Export
        lnklblWebDeactivate.Text = My.Settings.Text_PanelMain_ExportCertificate_WebDeactivateCertificate
        rtbExportNotes.Text = My.Settings.Text_PanelMain_ExportCertificate_Notes

    End Sub

End Class
