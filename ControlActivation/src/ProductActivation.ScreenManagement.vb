' Drives a multi-screen activation and purchase form by showing one panel at a time, and builds
' the product list for an embedded web store. ScreenSetup reads the shared ScreenMode field, hides
' every panel and button, and then turns on only what the chosen mode needs. The EmbeddedBuy mode
' starts a store Controller whose two events run DidLoadStore and DidReceiveOrder. DidReceiveOrder
' fills the purchased-products array, sets ScreenMode and calls ScreenSetup again to redraw.
' FillBundleDatas must run before a purchase, because DidReceiveOrder matches order items against
' the product list that FillBundleDatas builds.
Imports FsprgEmbeddedStore

Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

#Region "Screen Management"

    ''' <summary>
    ''' Redraws the form for the current ScreenMode, and other handlers call it after changing that
    ''' field. Any failure to get the installation ID is raised as an ApplicationException to the
    ''' caller, so the mode can be left half drawn.
    ''' </summary>
    Private Sub ScreenSetup()

        Dim pnlScreen As Panel
        Dim strMsg As String = ""
        Dim returnResult As Integer = 0
        Dim strInstallationID As String = ""
        Dim strKeycode As String = ""
        Dim strLicenseCode As String
        Dim product As StoreParameters

        ' pnlScreen starts on pnlActivationRequired so it is never Nothing. Every panel, group and
        ' bottom button is then hidden and re-enabled, so a mode shows only what its own case
        ' turns on and no state leaks over from the previous screen.
        pnlScreen = pnlActivationRequired
        pnlActivationRequired.Visible = False
        pnlActivateApplication.Visible = False
        pnlSuccessfulActivation.Visible = False
        pnlTryApplication.Visible = False
        pnlTrialApplication.Visible = False
        pnlDeactivateApplication.Visible = False
        pnlManualDeactivation.Visible = False
        pnlImportCertificate.Visible = False
        pnlExportCertificate.Visible = False
        pnlBuy.Visible = False
        pnlActivateAfterPurchase.Visible = False
        grpAlreadyRegistered.Visible = False
        grpNotRegistered.Visible = False
        btnHelp.Visible = False
        btnBack.Visible = False
        btnStartTrial.Visible = False
        btnContinue.Visible = False
        btnCancel.Visible = False
        btnHelp.Enabled = True
        btnBack.Enabled = True
        btnStartTrial.Enabled = True
        btnContinue.Enabled = True
        btnCancel.Enabled = True

        Select Case ScreenMode
            Case Mode.ActivationRequired
                lblScreenTitle.Text = My.Settings.Text_Title_ActivationRequired

                pnlScreen = pnlActivationRequired

                btnHelp.Visible = True
                btnContinue.Visible = True
                btnCancel.Visible = True

                ' These options are only hidden here and are never made visible again in this
                ' method.
                If My.Settings.CA_Show_Buy = False Then optBuy.Visible = False
                If My.Settings.CA_Show_Try = False Then optTry.Visible = False
            Case Mode.ActivateApplication
                ' if user enters invalid license code in card come back to this screen
                If blnReadLicense = False Then
                    strLicenseCode = ""
                    ' ReadLicenseFile fills the ByRef string and returns True when a stored
                    ' license exists. Otherwise the box is left empty.
                    If oProductActivation.ReadLicenseFile(strLicenseCode) Then
                        txtLicense.Text = Display_LicenseCode(strLicenseCode)
                    Else
                        txtLicense.Text = ""
                    End If
                    ' Because this flag is set, later visits to this mode skip the file read, and
                    ' whatever the user typed into txtLicense survives a trip back from a failed
                    ' attempt.
                    blnReadLicense = True
                End If

                lblScreenTitle.Text = My.Settings.Text_Title_ActivateApplication & " " & My.Settings.Application_Name
                lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterLicenseCode

                Try
                    ' A nonzero return code and a thrown exception both become one message, so the
                    ' caller sees a single ApplicationException type for either failure.
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If (returnResult <> 0) Then
                        strMsg = "nDisplayInstallationID: Execution error [ returnResult=" & _
                                                   returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    strMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try
                If strMsg <> "" Then
                    ' Throwing here leaves the panel and buttons in the reset state from the top
                    ' of the method.
                    Throw New ApplicationException(strMsg)
                End If
                txtInstallationID.Text = oProductActivation.ReformatString(strInstallationID, 4, "-")

                ' The installation ID box is hidden in this mode. ManualActivation shows it in the
                ' same pnlActivateApplication panel.
                pnlInstallationID.Visible = False

                pnlScreen = pnlActivateApplication

                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

            Case Mode.ActivateAfterPurchase

                lblScreenTitle.Text = My.Settings.Text_Title_ActivateApplication
                lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterLicenseCode

                ' All four product rows start hidden and disabled. The loop below reveals only as
                ' many rows as there are purchased products.
                lblAAP1.Visible = False
                txtAAPlicense1.Visible = False
                txtAAPlicense1.Enabled = False
                btnAAP1.Visible = False
                iconAAPDone1.Visible = False

                lblAAP2.Visible = False
                txtAAPlicense2.Visible = False
                txtAAPlicense2.Enabled = False
                btnAAP2.Visible = False
                iconAAPDone2.Visible = False

                lblAAP3.Visible = False
                txtAAPlicense3.Visible = False
                txtAAPlicense3.Enabled = False
                btnAAP3.Visible = False
                iconAAPDone3.Visible = False

                lblAAP4.Visible = False
                txtAAPlicense4.Visible = False
                txtAAPlicense4.Enabled = False
                btnAAP4.Visible = False
                iconAAPDone4.Visible = False

                btnAAP1.Text = My.Settings.Text_PanelMain_TrialActivate_Activate
                btnAAP2.Text = My.Settings.Text_PanelMain_TrialActivate_Activate
                btnAAP3.Text = My.Settings.Text_PanelMain_TrialActivate_Activate
                btnAAP4.Text = My.Settings.Text_PanelMain_TrialActivate_Activate

                ' Row k shows the k-th purchased product. With two purchases, rows 1 and 2 appear
                ' and rows 3 and 4 stay hidden.
                For Index = 0 To _FSnumberOfPurchasedProducts - 1
                    product = _FSpurchasedProducts(Index)
                    Select Case Index
                        Case 0
                            lblAAP1.Visible = True
                            lblAAP1.Text = product.ProductVerbose

                            txtAAPlicense1.Visible = True
                            txtAAPlicense1.Text = product.LicenseNumber

                            ' An activated product shows the done icon in place of its Activate
                            ' button, so the two controls never show together.
                            btnAAP1.Visible = Not product.isActivated
                            iconAAPDone1.Visible = product.isActivated

                        Case 1
                            lblAAP2.Visible = True
                            lblAAP2.Text = product.ProductVerbose

                            txtAAPlicense2.Visible = True
                            txtAAPlicense2.Text = product.LicenseNumber

                            btnAAP2.Visible = Not product.isActivated
                            iconAAPDone2.Visible = product.isActivated

                        Case 2
                            lblAAP3.Visible = True
                            lblAAP3.Text = product.ProductVerbose

                            txtAAPlicense3.Visible = True
                            txtAAPlicense3.Text = product.LicenseNumber

                            btnAAP3.Visible = Not product.isActivated
                            iconAAPDone3.Visible = product.isActivated

                        Case 3
                            lblAAP4.Visible = True
                            lblAAP4.Text = product.ProductVerbose

                            txtAAPlicense4.Visible = True
                            txtAAPlicense4.Text = product.LicenseNumber

                            btnAAP4.Visible = Not product.isActivated
                            iconAAPDone4.Visible = product.isActivated
                        ' The purchased array has five slots, but only four rows exist, so a fifth
                        ' product is not displayed.
                        Case Else
                            'Do Nothing
                    End Select

                Next

                pnlInstallationID.Visible = False

                pnlScreen = pnlActivateAfterPurchase

                btnHelp.Visible = True
                ' Back stays hidden in this mode, so the user leaves through Cancel or the
                ' per-product Activate buttons.
                btnBack.Visible = False
                btnCancel.Visible = True

            ' The success and failure screens share pnlSuccessfulActivation and differ only in
            ' their title and in which of the two pictures is visible.
            Case Mode.SuccessfulActivation
                lblScreenTitle.Text = My.Settings.Text_Title_SuccessfulActivation

                pnlScreen = pnlSuccessfulActivation
                tblRegistration.Visible = False
                btnHelp.Visible = True
                btnCancel.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Focus()


                PicActFailure.Visible = False
                PicActSuccess.Visible = True

            Case Mode.UnsuccessfulActivation
                lblScreenTitle.Text = My.Settings.Text_Title_UnSuccessfulActivation

                pnlScreen = pnlSuccessfulActivation
                tblRegistration.Visible = False
                btnHelp.Visible = True
                btnCancel.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Focus()

                PicActFailure.Visible = True
                PicActSuccess.Visible = False

            ' Both registration groups show on the shared panel while tblRegistration stays
            ' hidden. RegisterApplication does the reverse.
            Case Mode.CheckRegistration
                lblScreenTitle.Text = My.Settings.Text_Title_RegisterApplication

                pnlScreen = pnlSuccessfulActivation
                tblRegistration.Visible = False

                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

                grpAlreadyRegistered.Visible = True
                grpNotRegistered.Visible = True


            Case Mode.RegisterApplication
                lblScreenTitle.Text = My.Settings.Text_Title_RegisterApplication

                pnlScreen = pnlSuccessfulActivation
                tblRegistration.Visible = True

                btnHelp.Visible = True
                btnBack.Visible = True
                btnContinue.Visible = True
                btnCancel.Visible = True


                PicActFailure.Visible = False
                PicActSuccess.Visible = False

                ' blnCreateForm gates the one-time Registration_Setup call for the registration
                ' table.
                If blnCreateForm = True Then
                    Try
                        ' set up the form if the setup has not been run
                        Registration_Setup()
                    Catch ex As Exception
                        ' shows error message, then return to last form
                        MessageBox.Show(ex.Message, My.Settings.CA_Information)
                        ' If the setup fails, the message is shown and the Back button's click
                        ' handler runs to leave this screen.
                        btnBack.PerformClick()
                    End Try
                End If

            Case Mode.TryApplication
                lblScreenTitle.Text = My.Settings.Text_Title_TryApplication & " " & My.Settings.Application_Name

                pnlScreen = pnlTryApplication

                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True
                btnStartTrial.Visible = True

                ' The Start Trial button is shown but disabled, so this method alone never lets a
                ' trial start.
                btnStartTrial.Enabled = False

            Case Mode.TrialApplication	 ' trial panel
                ' The title comes from the TrialType field rather than from a setting.
                lblScreenTitle.Text = TrialType & " " & My.Settings.Application_Name

                pnlScreen = pnlTrialApplication

                btnHelp.Visible = True
                ' Only Help and Continue are shown, so this screen has no Back or Cancel.
                btnContinue.Visible = True

                If My.Settings.CA_Show_Buy = False Then optTrialBuy.Visible = False
                If My.Settings.CA_Show_Try = False Then optTrialTry.Visible = False

            Case Mode.DeactivateApplication
                ' if user enters invalid license code in card come back to this screen
                strLicenseCode = ""
                ' Unlike ActivateApplication, this mode reads the license file on every visit, so
                ' any edit to the box is replaced.
                If oProductActivation.ReadLicenseFile(strLicenseCode) Then
                    txtDeactivateLN.Text = Display_LicenseCode(strLicenseCode)
                Else
                    txtDeactivateLN.Text = ""
                End If

                lblScreenTitle.Text = My.Settings.Text_Title_DeActivateApplication & " " & My.Settings.Application_Name

                pnlScreen = pnlDeactivateApplication

                btnHelp.Visible = True
                btnContinue.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Visible = True

            Case Mode.ManualActivation
                ' if user enters invalid unlock code in card come back to this screen
                strLicenseCode = ""
                If oProductActivation.ReadLicenseFile(strLicenseCode) Then
                    txtLicense.Text = Display_LicenseCode(strLicenseCode)
                Else
                    txtLicense.Text = ""
                End If

                ' blnUnlockCode marks that the shared activation panel is collecting an unlock
                ' code rather than a license code.
                blnUnlockCode = True
                lblScreenTitle.Text = My.Settings.Text_Title_UnlockApplication & " " & My.Settings.Application_Name
                lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode

                Try
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If (returnResult <> 0) Then
                        strMsg = "nDisplayInstallationID: Execution error [ returnResult=" & _
                                                   returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    strMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try
                If strMsg <> "" Then
                    Throw New ApplicationException(strMsg)
                End If
                txtInstallationID.Text = oProductActivation.ReformatString(strInstallationID, 4, "-")

                ' This is the only mode that shows the installation ID box inside
                ' pnlActivateApplication.
                pnlInstallationID.Visible = True

                ' The links to the other activation routes are hidden while in the unlock-code
                ' flow.
                lnklblManualActiviate.Visible = False
                lnklblWebActivate.Visible = False
                lnklblWebActivate2.Visible = False
                lnklblImportCertificate.Visible = False

                pnlScreen = pnlActivateApplication

                btnHelp.Visible = True
                btnBack.Visible = True

            Case Mode.ManualDeactivation
                ' Unlike the other titles, this one is built from a literal word plus the
                ' application name.
                lblScreenTitle.Text = "Remove " & My.Settings.Application_Name

                pnlScreen = pnlManualDeactivation

                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Visible = True

            Case Mode.ImportCertificate
                lblScreenTitle.Text = My.Settings.Text_Title_ImportCertificate

                ' The license number is copied from whichever flow led here: the deactivation box
                ' when blnLicenseDeactivate is True, otherwise the activation box.
                If blnLicenseDeactivate = True Then
                    txtImportLN.Text = txtDeactivateLN.Text
                Else
                    txtImportLN.Text = txtLicense.Text
                End If

                Try
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If (returnResult <> 0) Then
                        strMsg = "nDisplayInstallationID: Execution error [ returnResult=" & _
                                                   returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    strMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try
                If strMsg <> "" Then
                    Throw New ApplicationException(strMsg)
                End If
                ' This screen shows the installation ID in its own box, txtInstallationID3, and
                ' not in the shared txtInstallationID.
                txtInstallationID3.Text = oProductActivation.ReformatString(strInstallationID, 4, "-")

                pnlScreen = pnlImportCertificate
                tblRegistration.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

            Case Mode.ExportCertificate
                ' Using this form we only export for deactivate licenses
                txtExportLN.Text = txtDeactivateLN.Text.Trim


                lblScreenTitle.Text = My.Settings.Text_Title_ExportCertificate

                pnlScreen = pnlExportCertificate
                tblRegistration.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

            Case Mode.EmbeddedBuy
                ' A new hosted browser control is created on each entry to this mode and replaces
                ' any previous child of hostStore.
                _wpfControl = New WpfControlLibrary.StoreBrowser
                hostStore.Child = _wpfControl

                _FSstoreParameters.OrderProcessType = OrderProcessType.Detail
                _FSstoreParameters.OrderProcessType = OrderProcessType.Detail
                _FSstoreParameters.Mode = FsprgEmbeddedStore.Mode.Active
                ' The store language is the two-letter code of the current UI culture, for example
                ' "en" under English (United States).
                _FSstoreParameters.Language = Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName


                ' A new Controller is created and its two events are wired on each entry.
                ' DidLoadStore then sizes the panel, and DidReceiveOrder handles the finished
                ' order.
                _FScontroller = New Controller

                AddHandler _FScontroller.DidLoadStore, _
                           New DidLoadStoreHandler(AddressOf Me.DidLoadStore)

                AddHandler _FScontroller.DidReceiveOrder, _
                           New DidReceiveOrderEventHandler(AddressOf Me.DidReceiveOrder)

                _FScontroller.WebView = _wpfControl.browser
                _FScontroller.LoadWithParameters(_FSstoreParameters)

                ' The buy panel is visible but has zero size until DidLoadStore gives it the full
                ' client area.
                pnlBuy.Size = New Size(0, 0)
                pnlBuy.Visible = True
                PanelProgress.Visible = False


                ' tmrProgress runs while the store loads; DidLoadStore stops it.
                tmrProgress.Enabled = True

                tblRegistration.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False
        End Select

        ' Case EmbeddedBuy never assigns pnlScreen, so it still holds pnlActivationRequired from the
        ' top of this method. Skipping this block for it keeps that panel hidden, and DidLoadStore
        ' sizes the store panel instead.
        If ScreenMode <> Mode.EmbeddedBuy Then '/ 3/22/2013 wpf controll error
            ' Every panel is placed at the same spot to the right of the left group and given the
            ' same base size. AutoSize can still let it grow to fit its contents.
            With pnlScreen
                .Visible = True
                .Location = New Point(leftGroupWidth + 4, 43)
                .Size = New Size(482, 316)
                .AutoSize = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Runs when the embedded store finishes loading. It enlarges the form and lays out the store,
    ''' its caption and its three buttons inside pnlBuy.
    ''' </summary>
    Private Sub DidLoadStore(ByVal sender As System.Object, ByVal e As FsprgEmbeddedStore.DidLoadStoreEventArgs)

        ' Store events can still arrive after the user has left the buy screen, and this check
        ' ignores them.
        If pnlBuy.Visible = False Then
            'Buy window was hidded
            Return
        End If

        ' Clearing the stored order here means an earlier order cannot be carried into this load.
        _FSreceivedOrder = Nothing

       
        PanelProgress.Visible = False

        tmrProgress.Enabled = False
       

        _wpfControl.browser.Visibility = System.Windows.Visibility.Visible
       
        Dim buttonWidth As Integer
        Dim buttonGap As Integer
        Dim screenRect As System.Drawing.Rectangle

        ' The form takes the size of the monitor it is on, capped at 1100 by 700. On a 1920 by
        ' 1080 screen it becomes 1100 by 700, and on a 1024 by 768 screen it becomes 1024 by 700.
        Dim maximumWidth As Integer = Screen.FromControl(Me).Bounds.Width
        Dim maximumHeight As Integer = Screen.FromControl(Me).Bounds.Height

      
        If maximumWidth > 1100 Then maximumWidth = 1100
        If maximumHeight > 700 Then maximumHeight = 700

        With Me
            .Size = New Size(maximumWidth, maximumHeight)
            screenRect = Me.ClientRectangle
            ' form1.ClientRectangle gives you rectangle of clickable area inside your form
            With Me.pnlBuy  ' value of usercontrol panel(pnl1)
                ' pnlBuy fills the client area, which is smaller than the form by its border and
                ' title bar.
                .Size = New Size(screenRect.Width, screenRect.Height)
                .Location = New Point(screenRect.Left, screenRect.Top)

                Dim bottomDist As Integer = 40

                lblBuy.Text = My.Settings.Text_PanelMain_ActivationRequired_Buy

                With lblBuy
                    .Size = New Size(.Size.Width, lblBuy.Size.Height)
                    ' The caption is centered across the panel and centered vertically inside the
                    ' 40-pixel top strip. A 20-pixel-tall label gets y = 10.
                    .Location = New Point((pnlBuy.Size.Width - lblBuy.Size.Width) / 2, (bottomDist - lblBuy.Size.Height) / 2)
                End With

                With hostStore
                    ' The store host takes the space between a 40-pixel strip at the top for the
                    ' caption and a 40-pixel strip at the bottom for the buttons.
                    .Size = New Size(pnlBuy.Size.Width, pnlBuy.Size.Height - 2 * bottomDist)
                    .Location = New Point(0, bottomDist)
                End With

                With _wpfControl
                    .Width = hostStore.Size.Width
                    .Height = hostStore.Size.Height
                End With

                With _wpfControl.browser
                    .Width = hostStore.Size.Width
                    .Height = hostStore.Size.Height
                End With

                ' buttonWidth is the cancel button width and buttonGap a 10-pixel gap. Buttons are
                ' placed right to left, and reload is given the cancel button's width. With a
                ' 1084-wide panel and 75-wide buttons, cancel sits at x = 999 and reload at x = 914.
                buttonWidth = buyCancel.Size.Width
                buttonGap = 10

                With buyCancel
                    ' The buttons are centered in the bottom strip. With a host height of 581 and
                    ' a 24-pixel button, y = 40 + 581 + 8 = 629.
                    .Location = New Point(pnlBuy.Size.Width - buttonWidth - buttonGap, bottomDist + hostStore.Size.Height + (bottomDist - buyCancel.Size.Height) / 2)
                End With

                With buyReload
                    .Location = New Point(pnlBuy.Size.Width - 2 * buttonWidth - 2 * buttonGap, bottomDist + hostStore.Size.Height + (bottomDist - buyCancel.Size.Height) / 2)
                End With

                With buyOpenInBrowser
                    ' The open-in-browser button sits one gap to the left of reload and is placed
                    ' by its own width. With 1084 and 75-wide buttons, its right edge is at x =
                    ' 904.
                    .Location = New Point(pnlBuy.Size.Width - 2 * buttonWidth - 3 * buttonGap - buyOpenInBrowser.Size.Width, bottomDist + hostStore.Size.Height + (bottomDist - buyCancel.Size.Height) / 2)
                End With

                buyCancel.Text = My.Settings.Text_Buy_Cancel
                buyReload.Text = My.Settings.Text_Buy_Reload
                buyOpenInBrowser.Text = My.Settings.Text_Buy_OpenInBrowser


                ' The form is recentered because it was just resized, and then the panel is made
                ' visible.
                Me.CenterToScreen()
                pnlBuy.Visible = True
            End With
        End With
    End Sub

    ''' <summary>
    ''' Handles a finished store order and rebuilds the purchased-products list from it, then
    ''' resizes the form and redraws through ScreenSetup.
    ''' </summary>
    Private Sub DidReceiveOrder(ByVal sender As System.Object, ByVal e As FsprgEmbeddedStore.DidReceiveOrderEventArgs)
        ' events might arrive after buy sction removed
        If pnlBuy.Visible = True Then
            ' analize result
            ReDim _FSpurchasedProducts(4)

            ' The purchased array was just reallocated with five slots and its count reset, so
            ' each order replaces any earlier list.
            _FSnumberOfPurchasedProducts = 0
            _FSreceivedOrder = e.Order

            ' Each order item is checked against every supported product. An item counts as a
            ' purchase of a product when its fulfillment holds a license under that product's
            ' template.
            For Each item As FsprgEmbeddedStore.Model.OrderItem In _FSreceivedOrder.OrderItems

                Dim itemFulfillment As FsprgEmbeddedStore.Model.Fulfillment
                itemFulfillment = item.Fulfillment

                For Index = 0 To _FSnumberOfSupportedProduct - 1

                    Dim paraml As FsprgEmbeddedStore.StoreParameters
                    paraml = _FSstoreParametersAllProducts(Index)

                    ' try if license purchased onsite
                    Dim lic As FsprgEmbeddedStore.Model.License
                    ' A failed lookup by template is treated as "not bought" rather than as an
                    ' error.
                    Try
                        lic = itemFulfillment(paraml.ProductTemplate)
                    Catch ex As Exception
                        lic = Nothing
                    End Try

                    If IsNothing(lic) = False Then
                        ' this license is purchased. add to list if it's, only
                        ' if does not exists in list.

                        Dim isAlreadyInList As Boolean = True

                        ' Despite its name, isAlreadyInList stays True only when no listed product
                        ' has the same template. A product is appended only then, so one product
                        ' is never listed twice.
                        For sndIndex = 0 To _FSnumberOfPurchasedProducts - 1
                            Dim paraml2 As FsprgEmbeddedStore.StoreParameters
                            paraml2 = _FSpurchasedProducts(sndIndex)
                            ' check if paraml2.ProductTemplate is contained in the the list
                            If paraml.ProductTemplate = paraml2.ProductTemplate Then
                                isAlreadyInList = False
                            End If

                        Next
                      
                        If (isAlreadyInList) Then

                            ' adds to list
                            paraml.LicenseNumber = lic.FirstLicenseCode
                            ' The license number stored for the product is the first license code
                            ' of the fulfillment.
                            _FSpurchasedProducts.SetValue(paraml, _FSnumberOfPurchasedProducts)
                            _FSnumberOfPurchasedProducts += 1

                        End If

                    End If
                Next
            Next
          
            ' The form shrinks back from the store size to the two side groups plus a fixed
            ' margin, and is recentered.
            Me.Size = New Size(grpLeft.Size.Width + grpBottom.Size.Width + 22, grpLeft.Size.Height + 36)
            Me.CenterToScreen()


            ' With no recognized purchase, the mode that was active before buying is restored.
            ' Otherwise the mode is set to 14.
            If _FSnumberOfPurchasedProducts = 0 Then
                'cancel or error on purchase, let's go back to the previous screen
                ScreenMode = _screenModeBeforeBuy
            Else
                ScreenMode = 14
            End If

            ' ScreenSetup is called directly so that the new mode is drawn at once.
            ScreenSetup()
        End If

    End Sub

    ''' <summary>
    ''' Builds _FSstoreParametersAllProducts from this application's own settings and from the
    ''' settings of up to three other installed applications found through the registry. It also
    ''' sets _FSsupported, _FSnumberOfSupportedProduct and the default _FSstoreParameters. The
    ''' coupon is only read.
    ''' </summary>
    Private Sub FillBundleDatas(ByRef coupon As String)

        Dim selectedFolderPath As String
        Dim configFilePath As String

        Dim exeConfiguration As System.Configuration.Configuration
        Dim clientSection As System.Configuration.ClientSettingsSection
        Dim settingsCollection As System.Configuration.SettingElementCollection
        Dim setting As System.Configuration.SettingElement
        Dim parameters As StoreParameters
        Dim currentIndex As Integer = 0

        ' Five slots are allocated. At most four are filled: one from this application and one for
        ' each of the three registry paths.
        ReDim _FSstoreParametersAllProducts(4)
        ' insert current project as first product 
        parameters = New StoreParameters
        parameters.StoreId = My.Settings.FASTSPRING_STORE
        parameters.ProductId = My.Settings.FASTSRPING_PRODUCT_ID
        parameters.ProductVerbose = My.Settings.FASTSPRING_PRODUCT_VERBOSE
        parameters.ProductTemplate = My.Settings.FASTSPRING_PRODUCT_TEMPLATE
        parameters.LicenseNumber = ""
        parameters.FilecheckPath = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "filechck.dll")
        parameters.isActivated = False


        ' This application's product is added only when its store id setting is non-empty, and
        ' that same test sets _FSsupported.
        If parameters.StoreId <> "" Then

            _FSsupported = True
            ' A coupon is attached only to this application's own entry, and only when one is
            ' given.
            If coupon.Length > 0 Then
                parameters.Coupon = coupon
            End If
            _FSstoreParametersAllProducts.SetValue(parameters, currentIndex)
            currentIndex += 1

        Else
            _FSsupported = False
        End If

        Dim archivedRegistryPath(3) As String
        archivedRegistryPath(0) = "HKEY_CURRENT_USER\Software\Lornetra\Perfectly Clear Stand-alone\Activation"
        archivedRegistryPath(1) = "HKEY_CURRENT_USER\Software\Lornetra\Perfectly Clear Plugin\Activation"
        archivedRegistryPath(2) = "HKEY_CURRENT_USER\Software\Lornetra\Perfectly Clear LightroomPlugin\Activation"

        For Each registryPath As String In archivedRegistryPath

            Try
                ' Any failure to read a path skips that path. A missing value yields an empty
                ' folder, and the check below skips that too.
                selectedFolderPath = My.Computer.Registry.GetValue(registryPath, "folderpath", "").ToString
            Catch ex As Exception
                Continue For
            End Try

            If selectedFolderPath <> "" Then

                ' OpenExeConfiguration takes the executable's path and reads its matching .config
                ' file from that folder.
                configFilePath = IO.Path.Combine(selectedFolderPath, "ControlActivation.exe")

                ' get the current configuration file.
                Try
                    exeConfiguration = _
                     System.Configuration.ConfigurationManager.OpenExeConfiguration(configFilePath)
                Catch ex As Exception
                    Continue For
                End Try

                ' get a section within it.
                Dim userGroup As System.Configuration.UserSettingsGroup
                ' Only the first section inside userSettings is read, so the settings are taken
                ' from whichever section comes first in that file.
                userGroup = exeConfiguration.GetSectionGroup("userSettings")
                clientSection = userGroup.Sections.Get(0)
                ' get the collection of values from the section.
                settingsCollection = clientSection.Settings

                'getting parameters
                Try
                    ' Each setting is optional. A missing one leaves that field at the new
                    ' object's default.
                    parameters = New StoreParameters
                    setting = settingsCollection.Get("FASTSPRING_STORE")
                    If IsNothing(setting) = False Then
                        parameters.StoreId = setting.Value.ValueXml.InnerText
                    End If
                    setting = settingsCollection.Get("FASTSRPING_PRODUCT_ID")
                    If IsNothing(setting) = False Then
                        parameters.ProductId = setting.Value.ValueXml.InnerText
                    End If
                    setting = settingsCollection.Get("FASTSPRING_PRODUCT_VERBOSE")
                    If IsNothing(setting) = False Then
                        parameters.ProductVerbose = setting.Value.ValueXml.InnerText
                    End If
                    setting = settingsCollection.Get("FASTSPRING_PRODUCT_TEMPLATE")
                    If IsNothing(setting) = False Then
                        parameters.ProductTemplate = setting.Value.ValueXml.InnerText
                    End If
                    parameters.LicenseNumber = ""
                    parameters.FilecheckPath = System.IO.Path.Combine(selectedFolderPath, "filechck.dll")
                    parameters.isActivated = False

                    ' Another application's product is added only if it names a store and its
                    ' product id differs from this application's own, which keeps this product
                    ' from appearing twice.
                    If parameters.StoreId <> "" And _
                       My.Settings.FASTSRPING_PRODUCT_ID <> parameters.ProductId Then

                        _FSstoreParametersAllProducts.SetValue(parameters, currentIndex)
                        currentIndex += 1

                    End If
                Catch ex As Exception
                    Continue For
                End Try
            End If
        Next

        ' The count of filled slots is what DidReceiveOrder loops over.
        _FSnumberOfSupportedProduct = currentIndex

        If _FSsupported = True Then
            ' When this application has its own store id, its own entry is the default product for
            ' the embedded store.
            _FSstoreParameters = _FSstoreParametersAllProducts(0)
        End If
    End Sub

    ''' <summary>
    ''' Opens the site with the system's default handler for the address. If that fails, a message
    ''' about a missing internet connection is shown.
    ''' </summary>
    Private Sub picTrustedLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrustedLogo.Click
        Const TRUSTED_SITE As String = "http://www.trusted-activation.com"

        Try
            System.Diagnostics.Process.Start(TRUSTED_SITE)
        Catch ex As Exception
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try

    End Sub

    ''' <summary>
    ''' Same behavior as the other logo: it opens the site with the default handler and shows the
    ''' connection message on failure.
    ''' </summary>
    Private Sub picPoweredByLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPoweredByLogo.Click

        Const NALPEIRON_SITE As String = "http://www.nalpeiron.com/products"

        Try
            System.Diagnostics.Process.Start(NALPEIRON_SITE)
        Catch ex As Exception
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try

    End Sub

#End Region

End Class
