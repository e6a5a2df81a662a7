Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.IO.File
Imports System.Net.Mail
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports FsprgEmbeddedStore
Imports System.Reflection

Partial Public Class ProductActivation
   Inherits System.Windows.Forms.Form

   Public Enum Mode As Short
      ActivationRequired
      ActivateApplication
      SuccessfulActivation
      UnsuccessfulActivation
      RegisterApplication
      TryApplication
      TrialApplication
      DeactivateApplication
      ManualActivation
      ManualDeactivation
      CheckRegistration
      ImportCertificate
      ExportCertificate
      EmbeddedBuy
      ActivateAfterPurchase
   End Enum

#Region "Embedded Purchase"

#End Region ' EmbeddedPurchase

#Region "Activate after Purchase"
   ' Activate after purchase.

#End Region ' Activate after Purchase

   Private Sub lnklblImportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblImportCertificate.Click
      'go from Panel Activation Required to Panel Import Certificate
      ScreenMode = Mode.ImportCertificate
      ScreenSetup()
   End Sub

   Private Sub lnklblExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblExportCertificate.Click
      'go from Panel Activation Required to Panel Export Certificate
      ScreenMode = Mode.ExportCertificate
      ScreenSetup()
   End Sub

   Private Sub btnCopy_InstallationID3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID3.Click
      'put the ActiveerCode text onto the clipboard
      Clipboard.SetDataObject(Me.txtInstallationID3.Text, True)
   End Sub

   Private Sub btnCopy_ExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_ExportCertificate.Click
      'put the ExportCert text onto the clipboard
      Clipboard.SetDataObject(Me.txtExportCertificate.Text, True)
   End Sub

   Private Sub btnPaste_LicenseCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_LicenseCertificate.Click
      'paste the Licentie Certificaat text from the clip board
      Dim iData As IDataObject = Clipboard.GetDataObject()

      ' If the clipboard holds no text, the text box keeps its current contents.
      If iData.GetDataPresent(DataFormats.Text) Then
         Me.txtLicenseCertificate.Text = iData.GetData(DataFormats.Text).ToString
      End If
   End Sub

   Private Sub btnPaste_EC_LicenseCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_EC_LicenseCode.Click
      'paste the LicentieKode text from the clip board
      Dim iData As IDataObject = Clipboard.GetDataObject()

      If iData.GetDataPresent(DataFormats.Text) Then
         Me.txtExportLN.Text = iData.GetData(DataFormats.Text).ToString
      End If
   End Sub

   Private Sub btnImportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCertificate.Click
      'import a certificate into the ProdAct Module

      Dim StrippedLicenseCert As String = oProductActivation.RemoveDelimiters(Me.txtLicenseCertificate.Text.Trim)

      'the license certificate should be a sequence of characters of length 187 or 16
      If (Not CBool(StrippedLicenseCert.Length = 187 Or StrippedLicenseCert.Length = 16)) Then
         ' After delimiters and surrounding blanks are removed, only lengths 187 and 16 are
         ' accepted. Anything else is rejected before nInstallLicense is called.
         MessageBox.Show(My.Settings.CA_License_Not_Enough_Digits, My.Settings.CA_Information)
         Exit Sub
      End If

      Dim RetVal As Integer = 0
      Try
         ' A return value of 0 means the license installed. Any other value is treated as a
         ' failed activation.
         RetVal = oProductActivation.nInstallLicense(StrippedLicenseCert)
      Catch ex As Exception
         MessageBox.Show(ex.Message, My.Settings.CA_Information)

         ' After an exception the current screen and mode are left unchanged.
         Exit Sub
      End Try

      If RetVal <> 0 Then
         ScreenMode = Mode.UnsuccessfulActivation
      Else
         ScreenMode = Mode.SuccessfulActivation
         ScreenSetup()
      End If
   End Sub

   Private Sub btnExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportCertificate.Click
      'export a certificate from the ProdAct Module

      Dim StrippedLicenseNumber As String = oProductActivation.RemoveDelimiters(Me.txtExportLN.Text)

      'Test if the stripped LicenseNumber is numeric, is 15 or 18 characters long, and not empty
      If (StrippedLicenseNumber = "" Or Not CBool(StrippedLicenseNumber.Length = 15 Or StrippedLicenseNumber.Length = 18) Or Not IsNumeric(StrippedLicenseNumber)) Then
         ' Empty input, lengths other than 15 or 18, and non-numeric text are all rejected
         ' here.
         MessageBox.Show(My.Settings.CA_Cannot_Retrieve_Deactiavate, My.Settings.CA_Information)
         Exit Sub
      End If

      Dim RetVal As DialogResult
      RetVal = MessageBox.Show("Are you sure?", My.Settings.CA_Information, MessageBoxButtons.YesNo)

      If RetVal = DialogResult.Yes Then
         Dim Certificate As String = ""
         ' The certificate is shown only when nExportLicense returns 0. Declining the
         ' confirmation does nothing.
         Dim nResult As Integer
         Try
            nResult = oProductActivation.nExportLicense(StrippedLicenseNumber, Certificate)
         Catch ex As Exception
            MessageBox.Show(ex.Message, My.Settings.CA_Information)
            Exit Sub
         End Try
         If nResult = 0 Then
            MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)
            Me.txtExportCertificate.Text = Certificate
            ' After a successful export, the button is disabled and Back is hidden, so the
            ' export cannot be repeated from this screen.
            Me.btnExportCertificate.Enabled = False
            Me.btnBack.Visible = False
         End If
      End If
   End Sub

   Private Sub lnklblWebActivate2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblWebActivate2.LinkClicked
      'launch default browser and go to the activation page
      Try
         ' Every exception, including a missing browser association, is reported as a missing
         ' internet connection.
         System.Diagnostics.Process.Start(oProductActivation.ActivateURL)
      Catch
         MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
      End Try
   End Sub

   Private Sub lnklblWebDeactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblWebDeactivate.Click
      'launch default browser and go to the deactivation page
      Try
         System.Diagnostics.Process.Start(oProductActivation.DeactivateURL)
      Catch
         MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)

      End Try
   End Sub

   Private Sub btnPaste_DeactivateLN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_DeactivateLN.Click
      'paste the LicentieKode text from the clip board
      Dim iData As IDataObject = Clipboard.GetDataObject()

      If iData.GetDataPresent(DataFormats.Text) Then
         Me.txtDeactivateLN.Text = iData.GetData(DataFormats.Text).ToString
      End If
   End Sub

   Private Sub btnCopy_IC_LicenseCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_IC_LicenseCode.Click
      'put the ImportCertificate LicentieKode text onto the clipboard
      Clipboard.SetDataObject(Me.txtImportLN.Text, True)
   End Sub

   Private Sub lnklblImportCertificate2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblImportCertificate2.LinkClicked
      'notify the module that if the import is canceled we go to deactivation
      blnDeactivateImportLicense = True

      'go from Panel Deactivate Required to Panel Import Certificate
      ScreenMode = Mode.ImportCertificate
      ScreenSetup()
   End Sub

#Region "Embedded Purchase"
   Private Sub buyCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buyCancel.Click
      ' Size this form back to original, center it and restore the previous screen.
      Me.Size = New Size(Me.grpLeft.Size.Width + Me.grpBottom.Size.Width + 22, Me.grpLeft.Size.Height + (2 * 18))
      Me.CenterToScreen()

      ' This returns to the screen that was active before the store was opened.
      ScreenMode = _screenModeBeforeBuy
      ScreenSetup()
   End Sub

   Private Sub buyReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buyReload.Click
      ' The store page reloads with the same parameters it was opened with.
      _FScontroller.LoadWithParameters(_FSstoreParameters)
   End Sub

   Private Sub buyOpenInBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buyOpenInBrowser.Click
      ' The store opens in the default browser, and the dialog then leaves the embedded store
      ' view.
      Try
         System.Diagnostics.Process.Start(_FSstoreParameters.ToURL.ToString())
      Catch
         MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
      End Try

      ' Size this form back to original, center it and restore the previous screen.
      Me.Size = New Size(Me.grpLeft.Size.Width + Me.grpBottom.Size.Width + 22, Me.grpLeft.Size.Height + (2 * 18))
      Me.CenterToScreen()

      ScreenMode = _screenModeBeforeBuy
      ScreenSetup()
   End Sub

#End Region

#Region "Activate after Purchase"
   Private Sub btnAAP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAAP1.Click
      ' Buttons 1 to 4 map to indexes 0 to 3, so _FSpurchasedProducts must hold at least index
      ' + 1 entries before a button is clicked.
      _FSproductIndexToActivate = 0
      doActivateAfterPurchase()
   End Sub

   Private Sub btnAAP2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAAP2.Click
      _FSproductIndexToActivate = 1
      doActivateAfterPurchase()
   End Sub

   Private Sub btnAAP3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAAP3.Click
      _FSproductIndexToActivate = 2
      doActivateAfterPurchase()
   End Sub

   Private Sub btnAAP4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAAP4.Click
      _FSproductIndexToActivate = 3
      doActivateAfterPurchase()
   End Sub

   ' Do Activate after Purchase.
   Private Sub doActivateAfterPurchase()

      ' Set Web Proxy.
      SetupWebProxy(oCA)

      ' Get chosen product from array.
      Dim product As StoreParameters = _FSpurchasedProducts(_FSproductIndexToActivate)
      Dim LCNNo As String = product.LicenseNumber

      ' Remove dashes before handing over.
      Dim strParts() As String = LCNNo.Split("-"c)
      ' Joining the split parts with an empty string drops every dash, so "1234-5678-9012"
      ' becomes "123456789012". Other delimiters are left in place.
      Dim FinalLCNNo As String = String.Join("", strParts)

      Try
         PanelProgress.Visible = False
         tmrProgress.Enabled = True
         ' These DoEvents calls let the form repaint and the timer tick before
         ' nInternetActivate blocks the UI thread.
         System.Windows.Forms.Application.DoEvents()

         Dim i As Integer
         For i = 1 To 100
            System.Windows.Forms.Application.DoEvents()
         Next i

         Dim nRet As Integer = 0

         ' A separate clsProductActivation built from this product's FilecheckPath is used, so
         ' the activation applies to the purchased product and not to the shared
         ' oProductActivation.
         Dim pA As New clsProductActivation(product.FilecheckPath)
         Try
            nRet = pA.nInternetActivate(FinalLCNNo)

         Catch ex As Exception
            MessageBox.Show(ex.Message, My.Settings.CA_Information)

            ' The Finally block still runs on this Exit Sub, so the timer is always stopped.
            Exit Sub
         Finally
            PanelProgress.Visible = False
            tmrProgress.Enabled = False
         End Try
         System.Windows.Forms.Application.DoEvents()

         ' On a nonzero result isActivated stays unchanged and the screen is not rebuilt.
         If nRet <> 0 Then
            Exit Sub
         Else

            ' Set activated.
            product.isActivated = True

            ' Save to array.
            Me._FSpurchasedProducts.SetValue(product, _FSproductIndexToActivate)

         End If

      Catch ex As Exception
         ' The outer handler also stops the timer for exceptions raised outside the inner Try,
         ' such as while constructing clsProductActivation.
         PanelProgress.Visible = False
         tmrProgress.Enabled = False
         MessageBox.Show(ex.Message, My.Settings.CA_Information)

         Exit Sub
      End Try

      ' Show screen.
      ScreenSetup()


   End Sub

#End Region ' Activate after Purchase

End Class
