Partial Class ProductActivation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductActivation))
        Me.grpBottom = New System.Windows.Forms.GroupBox()
        Me.picPoweredByLogo = New System.Windows.Forms.PictureBox()
        Me.grpLeft = New System.Windows.Forms.GroupBox()
        Me.grpSupport = New System.Windows.Forms.GroupBox()
        Me.picTrustedLogo = New System.Windows.Forms.PictureBox()
        Me.grpTop = New System.Windows.Forms.Panel()
        Me.lblScreenTitle = New System.Windows.Forms.Label()
        Me.pnlTrialApplication = New System.Windows.Forms.Panel()
        Me.optTrialDeactivate = New System.Windows.Forms.RadioButton()
        Me.grpTrailPeriod = New System.Windows.Forms.GroupBox()
        Me.prgTrialPeriod = New System.Windows.Forms.ProgressBar()
        Me.optTrialBuy = New System.Windows.Forms.RadioButton()
        Me.optTrialTry = New System.Windows.Forms.RadioButton()
        Me.optTrialActivate = New System.Windows.Forms.RadioButton()
        Me.pnlDeactivateApplication = New System.Windows.Forms.Panel()
        Me.lnklblImportCertificate2 = New System.Windows.Forms.LinkLabel()
        Me.lnklblExportCertificate = New System.Windows.Forms.LinkLabel()
        Me.lnklblManualUnlock = New System.Windows.Forms.LinkLabel()
        Me.lnklblManualDeactivation = New System.Windows.Forms.LinkLabel()
        Me.txtDeactivateLN = New System.Windows.Forms.TextBox()
        Me.rtbDeactivateNotes = New System.Windows.Forms.RichTextBox()
        Me.pnlTryApplication = New System.Windows.Forms.Panel()
        Me.rtbTermsAndConditions = New System.Windows.Forms.RichTextBox()
        Me.pnlSuccessfulActivation = New System.Windows.Forms.Panel()
        Me.grpNotRegistered = New System.Windows.Forms.GroupBox()
        Me.grpAlreadyRegistered = New System.Windows.Forms.GroupBox()
        Me.txtRegisteredPassword = New System.Windows.Forms.TextBox()
        Me.txtRegisteredUsername = New System.Windows.Forms.TextBox()
        Me.PicActFailure = New System.Windows.Forms.PictureBox()
        Me.PicActSuccess = New System.Windows.Forms.PictureBox()
        Me.tblRegistration = New System.Windows.Forms.TableLayoutPanel()
        Me.lnklblRegisterOnline = New System.Windows.Forms.LinkLabel()
        Me.pnlActivateApplication = New System.Windows.Forms.Panel()
        Me.lnklblImportCertificate = New System.Windows.Forms.LinkLabel()
        Me.rtbActivateNotes = New System.Windows.Forms.RichTextBox()
        Me.grpLicense = New System.Windows.Forms.GroupBox()
        Me.pnlInstallationID = New System.Windows.Forms.Panel()
        Me.txtUnlockCode = New System.Windows.Forms.TextBox()
        Me.btnCopy_InstallationID = New System.Windows.Forms.Button()
        Me.txtInstallationID = New System.Windows.Forms.TextBox()
        Me.txtLicense = New System.Windows.Forms.TextBox()
        Me.lblEnterCode = New System.Windows.Forms.Label()
        Me.pnlActivationRequired = New System.Windows.Forms.Panel()
        Me.optBuy = New System.Windows.Forms.RadioButton()
        Me.optTry = New System.Windows.Forms.RadioButton()
        Me.optActivate = New System.Windows.Forms.RadioButton()
        Me.hlpControlActivation = New System.Windows.Forms.HelpProvider()
        Me.tmrProgress = New System.Windows.Forms.Timer(Me.components)
        Me.erpRegistration = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PanelProgress = New System.Windows.Forms.Panel()
        Me.SpinningLoader = New System.Windows.Forms.PictureBox()
        Me.pnlManualDeactivation = New System.Windows.Forms.Panel()
        Me.rtbManualDeActivationNotes = New System.Windows.Forms.RichTextBox()
        Me.grpRemove = New System.Windows.Forms.GroupBox()
        Me.lblEnterProofOfRemovalCode = New System.Windows.Forms.Label()
        Me.btnCopy_RemovalCode = New System.Windows.Forms.Button()
        Me.pnlInstallationID2 = New System.Windows.Forms.Panel()
        Me.btnCopy_InstallationID2 = New System.Windows.Forms.Button()
        Me.txtInstallationID2 = New System.Windows.Forms.TextBox()
        Me.txtRemovalCode = New System.Windows.Forms.TextBox()
        Me.pnlImportCertificate = New System.Windows.Forms.Panel()
        Me.rtbImportNotes = New System.Windows.Forms.RichTextBox()
        Me.lnklblWebActivate2 = New System.Windows.Forms.LinkLabel()
        Me.grpImportCertificate = New System.Windows.Forms.GroupBox()
        Me.pnlInstallationID3 = New System.Windows.Forms.Panel()
        Me.btnCopy_IC_LicenseCode = New System.Windows.Forms.Button()
        Me.txtImportLN = New System.Windows.Forms.TextBox()
        Me.btnCopy_InstallationID3 = New System.Windows.Forms.Button()
        Me.txtInstallationID3 = New System.Windows.Forms.TextBox()
        Me.btnImportCertificate = New System.Windows.Forms.Button()
        Me.txtLicenseCertificate = New System.Windows.Forms.TextBox()
        Me.lblEnterLicenseCertificate = New System.Windows.Forms.Label()
        Me.pnlExportCertificate = New System.Windows.Forms.Panel()
        Me.lnklblWebDeactivate = New System.Windows.Forms.LinkLabel()
        Me.rtbExportNotes = New System.Windows.Forms.RichTextBox()
        Me.grpExportCertificate = New System.Windows.Forms.GroupBox()
        Me.txtExportLN = New System.Windows.Forms.TextBox()
        Me.lblEnterRemovalCertificate = New System.Windows.Forms.Label()
        Me.btnCopy_ExportCertificate = New System.Windows.Forms.Button()
        Me.txtExportCertificate = New System.Windows.Forms.TextBox()
        Me.btnExportCertificate = New System.Windows.Forms.Button()
        Me.pnlBuy = New System.Windows.Forms.Panel()
        Me.buyCancel = New System.Windows.Forms.Button()
        Me.buyReload = New System.Windows.Forms.Button()
        Me.buyOpenInBrowser = New System.Windows.Forms.Button()
        Me.lblBuy = New System.Windows.Forms.Label()
        Me.hostStore = New System.Windows.Forms.Integration.ElementHost()
        Me.pnlActivateAfterPurchase = New System.Windows.Forms.Panel()
        Me.iconAAPDone4 = New System.Windows.Forms.PictureBox()
        Me.iconAAPDone3 = New System.Windows.Forms.PictureBox()
        Me.iconAAPDone2 = New System.Windows.Forms.PictureBox()
        Me.iconAAPDone1 = New System.Windows.Forms.PictureBox()
        Me.btnAAP4 = New System.Windows.Forms.Button()
        Me.txtAAPlicense4 = New System.Windows.Forms.TextBox()
        Me.lblAAP4 = New System.Windows.Forms.Label()
        Me.btnAAP3 = New System.Windows.Forms.Button()
        Me.txtAAPlicense3 = New System.Windows.Forms.TextBox()
        Me.lblAAP3 = New System.Windows.Forms.Label()
        Me.btnAAP2 = New System.Windows.Forms.Button()
        Me.txtAAPlicense2 = New System.Windows.Forms.TextBox()
        Me.lblAAP2 = New System.Windows.Forms.Label()
        Me.btnAAP1 = New System.Windows.Forms.Button()
        Me.txtAAPlicense1 = New System.Windows.Forms.TextBox()
        Me.lblAAP1 = New System.Windows.Forms.Label()
        Me.lblCouponOffer = New System.Windows.Forms.Label()
        Me.lblCouponOfferDetail = New System.Windows.Forms.Label()
        Me.btnPaste_EC_LicenseCode = New System.Windows.Forms.Button()
        Me.lblExportLN = New System.Windows.Forms.Label()
        Me.lblImportLN = New System.Windows.Forms.Label()
        Me.lblInstallationID3 = New System.Windows.Forms.Label()
        Me.btnPaste_LicenseCertificate = New System.Windows.Forms.Button()
        Me.lblInstallationID2 = New System.Windows.Forms.Label()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.optDecline = New System.Windows.Forms.RadioButton()
        Me.optAccept = New System.Windows.Forms.RadioButton()
        Me.lblTermsAndConditions = New System.Windows.Forms.Label()
        Me.lblTryApplicationText = New System.Windows.Forms.Label()
        Me.btnPaste_DeactivateLN = New System.Windows.Forms.Button()
        Me.lblDeactivateLN = New System.Windows.Forms.Label()
        Me.optDeactivateNo = New System.Windows.Forms.RadioButton()
        Me.optDeactivateYes = New System.Windows.Forms.RadioButton()
        Me.lblDeactivateApplication = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnStartTrial = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.lblActivationRequiredText = New System.Windows.Forms.Label()
        Me.lblNotRegistered = New System.Windows.Forms.Label()
        Me.btnRegisterNow = New System.Windows.Forms.Button()
        Me.lblEnterRegistration = New System.Windows.Forms.Label()
        Me.lblRegisteredPassword = New System.Windows.Forms.Label()
        Me.lblRegisteredUsername = New System.Windows.Forms.Label()
        Me.lblAlreadyRegistered = New System.Windows.Forms.Label()
        Me.btnAlreadyRegistered = New System.Windows.Forms.Button()
        Me.lblEnterUsername = New System.Windows.Forms.Label()
        Me.lnklblWebActivate = New System.Windows.Forms.LinkLabel()
        Me.lnklblManualActiviate = New System.Windows.Forms.LinkLabel()
        Me.btnPaste2 = New System.Windows.Forms.Button()
        Me.lblUnlockCode = New System.Windows.Forms.Label()
        Me.lblInstallationID = New System.Windows.Forms.Label()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.lnklblAbout = New System.Windows.Forms.LinkLabel()
        Me.picVendorLogo = New System.Windows.Forms.PictureBox()
        Me.lnklblSupportEmailText = New System.Windows.Forms.LinkLabel()
        Me.lnklblSupportWebText = New System.Windows.Forms.LinkLabel()
        Me.lblSupportPhoneText = New System.Windows.Forms.Label()
        Me.lblSupportPhoneLiteral = New System.Windows.Forms.Label()
        Me.grpBottom.SuspendLayout()
        CType(Me.picPoweredByLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLeft.SuspendLayout()
        Me.grpSupport.SuspendLayout()
        CType(Me.picTrustedLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTop.SuspendLayout()
        Me.pnlTrialApplication.SuspendLayout()
        Me.grpTrailPeriod.SuspendLayout()
        Me.pnlDeactivateApplication.SuspendLayout()
        Me.pnlTryApplication.SuspendLayout()
        Me.pnlSuccessfulActivation.SuspendLayout()
        Me.grpNotRegistered.SuspendLayout()
        Me.grpAlreadyRegistered.SuspendLayout()
        CType(Me.PicActFailure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicActSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivateApplication.SuspendLayout()
        Me.grpLicense.SuspendLayout()
        Me.pnlInstallationID.SuspendLayout()
        Me.pnlActivationRequired.SuspendLayout()
        CType(Me.erpRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProgress.SuspendLayout()
        CType(Me.SpinningLoader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlManualDeactivation.SuspendLayout()
        Me.grpRemove.SuspendLayout()
        Me.pnlInstallationID2.SuspendLayout()
        Me.pnlImportCertificate.SuspendLayout()
        Me.grpImportCertificate.SuspendLayout()
        Me.pnlInstallationID3.SuspendLayout()
        Me.pnlExportCertificate.SuspendLayout()
        Me.grpExportCertificate.SuspendLayout()
        Me.pnlBuy.SuspendLayout()
        Me.pnlActivateAfterPurchase.SuspendLayout()
        CType(Me.iconAAPDone4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconAAPDone3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconAAPDone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconAAPDone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVendorLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpBottom
        '
        Me.grpBottom.BackColor = System.Drawing.Color.White
        Me.grpBottom.Controls.Add(Me.picPoweredByLogo)
        Me.grpBottom.Controls.Add(Me.btnBack)
        Me.grpBottom.Controls.Add(Me.btnStartTrial)
        Me.grpBottom.Controls.Add(Me.btnHelp)
        Me.grpBottom.Controls.Add(Me.btnCancel)
        Me.grpBottom.Controls.Add(Me.btnContinue)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(642, 1)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(478, 50)
        Me.grpBottom.TabIndex = 29
        Me.grpBottom.TabStop = False
        '
        'picPoweredByLogo
        '
        Me.picPoweredByLogo.Image = Global.ControlActivation.My.Resources.Resources.nal_licensing_logo
        Me.picPoweredByLogo.InitialImage = CType(resources.GetObject("picPoweredByLogo.InitialImage"), System.Drawing.Image)
        Me.picPoweredByLogo.Location = New System.Drawing.Point(8, 0)
        Me.picPoweredByLogo.Name = "picPoweredByLogo"
        Me.picPoweredByLogo.Size = New System.Drawing.Size(204, 13)
        Me.picPoweredByLogo.TabIndex = 22
        Me.picPoweredByLogo.TabStop = False
        '
        'grpLeft
        '
        Me.grpLeft.BackColor = System.Drawing.Color.White
        Me.grpLeft.Controls.Add(Me.lnklblAbout)
        Me.grpLeft.Controls.Add(Me.grpSupport)
        Me.grpLeft.Controls.Add(Me.picTrustedLogo)
        Me.grpLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLeft.Location = New System.Drawing.Point(2, 1)
        Me.grpLeft.Name = "grpLeft"
        Me.grpLeft.Size = New System.Drawing.Size(150, 412)
        Me.grpLeft.TabIndex = 30
        Me.grpLeft.TabStop = False
        '
        'grpSupport
        '
        Me.grpSupport.Controls.Add(Me.picVendorLogo)
        Me.grpSupport.Controls.Add(Me.lnklblSupportEmailText)
        Me.grpSupport.Controls.Add(Me.lnklblSupportWebText)
        Me.grpSupport.Controls.Add(Me.lblSupportPhoneText)
        Me.grpSupport.Controls.Add(Me.lblSupportPhoneLiteral)
        Me.grpSupport.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSupport.Location = New System.Drawing.Point(4, 8)
        Me.grpSupport.Name = "grpSupport"
        Me.grpSupport.Size = New System.Drawing.Size(142, 235)
        Me.grpSupport.TabIndex = 8
        Me.grpSupport.TabStop = False
        '
        'picTrustedLogo
        '
        Me.picTrustedLogo.Image = CType(resources.GetObject("picTrustedLogo.Image"), System.Drawing.Image)
        Me.picTrustedLogo.Location = New System.Drawing.Point(4, 365)
        Me.picTrustedLogo.Name = "picTrustedLogo"
        Me.picTrustedLogo.Size = New System.Drawing.Size(129, 41)
        Me.picTrustedLogo.TabIndex = 7
        Me.picTrustedLogo.TabStop = False
        '
        'grpTop
        '
        Me.grpTop.BackColor = System.Drawing.Color.White
        Me.grpTop.Controls.Add(Me.lblScreenTitle)
        Me.grpTop.Location = New System.Drawing.Point(154, 9)
        Me.grpTop.Name = "grpTop"
        Me.grpTop.Size = New System.Drawing.Size(482, 42)
        Me.grpTop.TabIndex = 31
        '
        'lblScreenTitle
        '
        Me.lblScreenTitle.BackColor = System.Drawing.Color.White
        Me.lblScreenTitle.Font = New System.Drawing.Font("Verdana", 14.75!, System.Drawing.FontStyle.Bold)
        Me.lblScreenTitle.Location = New System.Drawing.Point(6, 6)
        Me.lblScreenTitle.Name = "lblScreenTitle"
        Me.lblScreenTitle.Size = New System.Drawing.Size(471, 30)
        Me.lblScreenTitle.TabIndex = 1
        Me.lblScreenTitle.Text = "Activation Required"
        Me.lblScreenTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTrialApplication
        '
        Me.pnlTrialApplication.BackColor = System.Drawing.Color.White
        Me.pnlTrialApplication.Controls.Add(Me.lblCouponOfferDetail)
        Me.pnlTrialApplication.Controls.Add(Me.lblCouponOffer)
        Me.pnlTrialApplication.Controls.Add(Me.optTrialDeactivate)
        Me.pnlTrialApplication.Controls.Add(Me.grpTrailPeriod)
        Me.pnlTrialApplication.Controls.Add(Me.optTrialBuy)
        Me.pnlTrialApplication.Controls.Add(Me.optTrialTry)
        Me.pnlTrialApplication.Controls.Add(Me.optTrialActivate)
        Me.pnlTrialApplication.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTrialApplication.Location = New System.Drawing.Point(163, 0)
        Me.pnlTrialApplication.Name = "pnlTrialApplication"
        Me.pnlTrialApplication.Size = New System.Drawing.Size(482, 316)
        Me.pnlTrialApplication.TabIndex = 37
        Me.pnlTrialApplication.Visible = False
        '
        'optTrialDeactivate
        '
        Me.optTrialDeactivate.AutoSize = True
        Me.optTrialDeactivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.optTrialDeactivate.Location = New System.Drawing.Point(104, 288)
        Me.optTrialDeactivate.Name = "optTrialDeactivate"
        Me.optTrialDeactivate.Size = New System.Drawing.Size(196, 20)
        Me.optTrialDeactivate.TabIndex = 11
        Me.optTrialDeactivate.TabStop = True
        Me.optTrialDeactivate.Text = "De-activate application"
        Me.optTrialDeactivate.UseVisualStyleBackColor = True
        '
        'grpTrailPeriod
        '
        Me.grpTrailPeriod.Controls.Add(Me.prgTrialPeriod)
        Me.grpTrailPeriod.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTrailPeriod.Location = New System.Drawing.Point(33, 24)
        Me.grpTrailPeriod.Name = "grpTrailPeriod"
        Me.grpTrailPeriod.Size = New System.Drawing.Size(412, 53)
        Me.grpTrailPeriod.TabIndex = 10
        Me.grpTrailPeriod.TabStop = False
        '
        'prgTrialPeriod
        '
        Me.prgTrialPeriod.Location = New System.Drawing.Point(7, 15)
        Me.prgTrialPeriod.Name = "prgTrialPeriod"
        Me.prgTrialPeriod.Size = New System.Drawing.Size(399, 28)
        Me.prgTrialPeriod.TabIndex = 1
        '
        'optTrialBuy
        '
        Me.optTrialBuy.AutoSize = True
        Me.optTrialBuy.Checked = True
        Me.optTrialBuy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrialBuy.Location = New System.Drawing.Point(104, 168)
        Me.optTrialBuy.Name = "optTrialBuy"
        Me.optTrialBuy.Size = New System.Drawing.Size(138, 20)
        Me.optTrialBuy.TabIndex = 5
        Me.optTrialBuy.TabStop = True
        Me.optTrialBuy.Text = "Buy application"
        Me.optTrialBuy.UseVisualStyleBackColor = True
        '
        'optTrialTry
        '
        Me.optTrialTry.AutoSize = True
        Me.optTrialTry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrialTry.Location = New System.Drawing.Point(104, 250)
        Me.optTrialTry.Name = "optTrialTry"
        Me.optTrialTry.Size = New System.Drawing.Size(217, 20)
        Me.optTrialTry.TabIndex = 7
        Me.optTrialTry.Text = "Try application for 'n' days"
        Me.optTrialTry.UseVisualStyleBackColor = True
        '
        'optTrialActivate
        '
        Me.optTrialActivate.AutoSize = True
        Me.optTrialActivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrialActivate.Location = New System.Drawing.Point(104, 210)
        Me.optTrialActivate.Name = "optTrialActivate"
        Me.optTrialActivate.Size = New System.Drawing.Size(171, 20)
        Me.optTrialActivate.TabIndex = 6
        Me.optTrialActivate.Text = "Activate application"
        Me.optTrialActivate.UseVisualStyleBackColor = True
        '
        'pnlDeactivateApplication
        '
        Me.pnlDeactivateApplication.BackColor = System.Drawing.Color.White
        Me.pnlDeactivateApplication.Controls.Add(Me.lnklblImportCertificate2)
        Me.pnlDeactivateApplication.Controls.Add(Me.btnPaste_DeactivateLN)
        Me.pnlDeactivateApplication.Controls.Add(Me.lnklblExportCertificate)
        Me.pnlDeactivateApplication.Controls.Add(Me.lnklblManualUnlock)
        Me.pnlDeactivateApplication.Controls.Add(Me.lnklblManualDeactivation)
        Me.pnlDeactivateApplication.Controls.Add(Me.txtDeactivateLN)
        Me.pnlDeactivateApplication.Controls.Add(Me.lblDeactivateLN)
        Me.pnlDeactivateApplication.Controls.Add(Me.optDeactivateNo)
        Me.pnlDeactivateApplication.Controls.Add(Me.optDeactivateYes)
        Me.pnlDeactivateApplication.Controls.Add(Me.rtbDeactivateNotes)
        Me.pnlDeactivateApplication.Controls.Add(Me.lblDeactivateApplication)
        Me.pnlDeactivateApplication.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDeactivateApplication.Location = New System.Drawing.Point(653, 385)
        Me.pnlDeactivateApplication.Name = "pnlDeactivateApplication"
        Me.pnlDeactivateApplication.Size = New System.Drawing.Size(482, 316)
        Me.pnlDeactivateApplication.TabIndex = 36
        Me.pnlDeactivateApplication.Visible = False
        '
        'lnklblImportCertificate2
        '
        Me.lnklblImportCertificate2.AutoSize = True
        Me.lnklblImportCertificate2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lnklblImportCertificate2.ForeColor = System.Drawing.SystemColors.Window
        Me.lnklblImportCertificate2.LinkColor = System.Drawing.Color.Black
        Me.lnklblImportCertificate2.Location = New System.Drawing.Point(18, 91)
        Me.lnklblImportCertificate2.Name = "lnklblImportCertificate2"
        Me.lnklblImportCertificate2.Size = New System.Drawing.Size(182, 14)
        Me.lnklblImportCertificate2.TabIndex = 49
        Me.lnklblImportCertificate2.TabStop = True
        Me.lnklblImportCertificate2.Text = "Import Activation Certificate"
        '
        'lnklblExportCertificate
        '
        Me.lnklblExportCertificate.AutoSize = True
        Me.lnklblExportCertificate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblExportCertificate.ForeColor = System.Drawing.SystemColors.Window
        Me.lnklblExportCertificate.LinkColor = System.Drawing.Color.Black
        Me.lnklblExportCertificate.Location = New System.Drawing.Point(18, 72)
        Me.lnklblExportCertificate.Name = "lnklblExportCertificate"
        Me.lnklblExportCertificate.Size = New System.Drawing.Size(203, 14)
        Me.lnklblExportCertificate.TabIndex = 45
        Me.lnklblExportCertificate.TabStop = True
        Me.lnklblExportCertificate.Text = "Export De-Activation Certificate"
        '
        'lnklblManualUnlock
        '
        Me.lnklblManualUnlock.AutoSize = True
        Me.lnklblManualUnlock.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblManualUnlock.ForeColor = System.Drawing.SystemColors.Window
        Me.lnklblManualUnlock.LinkColor = System.Drawing.Color.Black
        Me.lnklblManualUnlock.Location = New System.Drawing.Point(18, 109)
        Me.lnklblManualUnlock.Name = "lnklblManualUnlock"
        Me.lnklblManualUnlock.Size = New System.Drawing.Size(220, 14)
        Me.lnklblManualUnlock.TabIndex = 21
        Me.lnklblManualUnlock.TabStop = True
        Me.lnklblManualUnlock.Text = "Unlock using the phone and email"
        '
        'lnklblManualDeactivation
        '
        Me.lnklblManualDeactivation.AutoSize = True
        Me.lnklblManualDeactivation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblManualDeactivation.ForeColor = System.Drawing.SystemColors.Window
        Me.lnklblManualDeactivation.LinkColor = System.Drawing.Color.Black
        Me.lnklblManualDeactivation.Location = New System.Drawing.Point(19, 127)
        Me.lnklblManualDeactivation.Name = "lnklblManualDeactivation"
        Me.lnklblManualDeactivation.Size = New System.Drawing.Size(138, 14)
        Me.lnklblManualDeactivation.TabIndex = 20
        Me.lnklblManualDeactivation.TabStop = True
        Me.lnklblManualDeactivation.Text = "Manual de-activation"
        '
        'txtDeactivateLN
        '
        Me.txtDeactivateLN.Location = New System.Drawing.Point(169, 48)
        Me.txtDeactivateLN.MaxLength = 18
        Me.txtDeactivateLN.Name = "txtDeactivateLN"
        Me.txtDeactivateLN.Size = New System.Drawing.Size(206, 21)
        Me.txtDeactivateLN.TabIndex = 19
        '
        'rtbDeactivateNotes
        '
        Me.rtbDeactivateNotes.BackColor = System.Drawing.Color.White
        Me.rtbDeactivateNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_DeActivateApplication_Notes", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rtbDeactivateNotes.Location = New System.Drawing.Point(11, 147)
        Me.rtbDeactivateNotes.Name = "rtbDeactivateNotes"
        Me.rtbDeactivateNotes.ReadOnly = True
        Me.rtbDeactivateNotes.Size = New System.Drawing.Size(461, 143)
        Me.rtbDeactivateNotes.TabIndex = 14
        Me.rtbDeactivateNotes.TabStop = False
        Me.rtbDeactivateNotes.Text = ""
        '
        'pnlTryApplication
        '
        Me.pnlTryApplication.BackColor = System.Drawing.Color.White
        Me.pnlTryApplication.Controls.Add(Me.optDecline)
        Me.pnlTryApplication.Controls.Add(Me.optAccept)
        Me.pnlTryApplication.Controls.Add(Me.rtbTermsAndConditions)
        Me.pnlTryApplication.Controls.Add(Me.lblTermsAndConditions)
        Me.pnlTryApplication.Controls.Add(Me.lblTryApplicationText)
        Me.pnlTryApplication.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTryApplication.Location = New System.Drawing.Point(1144, 57)
        Me.pnlTryApplication.Name = "pnlTryApplication"
        Me.pnlTryApplication.Size = New System.Drawing.Size(482, 316)
        Me.pnlTryApplication.TabIndex = 35
        Me.pnlTryApplication.Visible = False
        '
        'rtbTermsAndConditions
        '
        Me.rtbTermsAndConditions.BackColor = System.Drawing.Color.White
        Me.rtbTermsAndConditions.Location = New System.Drawing.Point(12, 162)
        Me.rtbTermsAndConditions.Name = "rtbTermsAndConditions"
        Me.rtbTermsAndConditions.ReadOnly = True
        Me.rtbTermsAndConditions.Size = New System.Drawing.Size(466, 118)
        Me.rtbTermsAndConditions.TabIndex = 13
        Me.rtbTermsAndConditions.Text = "Some terms and conditions...."
        '
        'pnlSuccessfulActivation
        '
        Me.pnlSuccessfulActivation.BackColor = System.Drawing.Color.White
        Me.pnlSuccessfulActivation.Controls.Add(Me.grpNotRegistered)
        Me.pnlSuccessfulActivation.Controls.Add(Me.grpAlreadyRegistered)
        Me.pnlSuccessfulActivation.Controls.Add(Me.PicActFailure)
        Me.pnlSuccessfulActivation.Controls.Add(Me.PicActSuccess)
        Me.pnlSuccessfulActivation.Controls.Add(Me.tblRegistration)
        Me.pnlSuccessfulActivation.Controls.Add(Me.lnklblRegisterOnline)
        Me.pnlSuccessfulActivation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSuccessfulActivation.Location = New System.Drawing.Point(162, 379)
        Me.pnlSuccessfulActivation.Name = "pnlSuccessfulActivation"
        Me.pnlSuccessfulActivation.Size = New System.Drawing.Size(482, 316)
        Me.pnlSuccessfulActivation.TabIndex = 34
        Me.pnlSuccessfulActivation.Visible = False
        '
        'grpNotRegistered
        '
        Me.grpNotRegistered.Controls.Add(Me.lblNotRegistered)
        Me.grpNotRegistered.Controls.Add(Me.btnRegisterNow)
        Me.grpNotRegistered.Controls.Add(Me.lblEnterRegistration)
        Me.grpNotRegistered.Location = New System.Drawing.Point(12, 163)
        Me.grpNotRegistered.Name = "grpNotRegistered"
        Me.grpNotRegistered.Size = New System.Drawing.Size(457, 153)
        Me.grpNotRegistered.TabIndex = 19
        Me.grpNotRegistered.TabStop = False
        Me.grpNotRegistered.Visible = False
        '
        'grpAlreadyRegistered
        '
        Me.grpAlreadyRegistered.Controls.Add(Me.txtRegisteredPassword)
        Me.grpAlreadyRegistered.Controls.Add(Me.lblRegisteredPassword)
        Me.grpAlreadyRegistered.Controls.Add(Me.lblRegisteredUsername)
        Me.grpAlreadyRegistered.Controls.Add(Me.lblAlreadyRegistered)
        Me.grpAlreadyRegistered.Controls.Add(Me.btnAlreadyRegistered)
        Me.grpAlreadyRegistered.Controls.Add(Me.txtRegisteredUsername)
        Me.grpAlreadyRegistered.Controls.Add(Me.lblEnterUsername)
        Me.grpAlreadyRegistered.Location = New System.Drawing.Point(13, 3)
        Me.grpAlreadyRegistered.Name = "grpAlreadyRegistered"
        Me.grpAlreadyRegistered.Size = New System.Drawing.Size(457, 154)
        Me.grpAlreadyRegistered.TabIndex = 18
        Me.grpAlreadyRegistered.TabStop = False
        Me.grpAlreadyRegistered.Visible = False
        '
        'txtRegisteredPassword
        '
        Me.txtRegisteredPassword.Location = New System.Drawing.Point(105, 114)
        Me.txtRegisteredPassword.MaxLength = 20
        Me.txtRegisteredPassword.Name = "txtRegisteredPassword"
        Me.txtRegisteredPassword.Size = New System.Drawing.Size(127, 21)
        Me.txtRegisteredPassword.TabIndex = 21
        '
        'txtRegisteredUsername
        '
        Me.txtRegisteredUsername.Location = New System.Drawing.Point(105, 89)
        Me.txtRegisteredUsername.MaxLength = 20
        Me.txtRegisteredUsername.Name = "txtRegisteredUsername"
        Me.txtRegisteredUsername.Size = New System.Drawing.Size(127, 21)
        Me.txtRegisteredUsername.TabIndex = 1
        '
        'PicActFailure
        '
        Me.PicActFailure.Image = CType(resources.GetObject("PicActFailure.Image"), System.Drawing.Image)
        Me.PicActFailure.Location = New System.Drawing.Point(19, 129)
        Me.PicActFailure.Name = "PicActFailure"
        Me.PicActFailure.Size = New System.Drawing.Size(100, 104)
        Me.PicActFailure.TabIndex = 14
        Me.PicActFailure.TabStop = False
        '
        'PicActSuccess
        '
        Me.PicActSuccess.Image = CType(resources.GetObject("PicActSuccess.Image"), System.Drawing.Image)
        Me.PicActSuccess.Location = New System.Drawing.Point(125, 129)
        Me.PicActSuccess.Name = "PicActSuccess"
        Me.PicActSuccess.Size = New System.Drawing.Size(100, 104)
        Me.PicActSuccess.TabIndex = 13
        Me.PicActSuccess.TabStop = False
        '
        'tblRegistration
        '
        Me.tblRegistration.ColumnCount = 2
        Me.tblRegistration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblRegistration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblRegistration.Location = New System.Drawing.Point(19, 58)
        Me.tblRegistration.Name = "tblRegistration"
        Me.tblRegistration.RowCount = 2
        Me.tblRegistration.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblRegistration.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblRegistration.Size = New System.Drawing.Size(200, 65)
        Me.tblRegistration.TabIndex = 12
        '
        'lnklblRegisterOnline
        '
        Me.lnklblRegisterOnline.AutoSize = True
        Me.lnklblRegisterOnline.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblRegisterOnline.Location = New System.Drawing.Point(16, 23)
        Me.lnklblRegisterOnline.Name = "lnklblRegisterOnline"
        Me.lnklblRegisterOnline.Size = New System.Drawing.Size(187, 18)
        Me.lnklblRegisterOnline.TabIndex = 11
        Me.lnklblRegisterOnline.TabStop = True
        Me.lnklblRegisterOnline.Text = "Register online info..."
        '
        'pnlActivateApplication
        '
        Me.pnlActivateApplication.BackColor = System.Drawing.Color.White
        Me.pnlActivateApplication.Controls.Add(Me.lnklblImportCertificate)
        Me.pnlActivateApplication.Controls.Add(Me.rtbActivateNotes)
        Me.pnlActivateApplication.Controls.Add(Me.lnklblWebActivate)
        Me.pnlActivateApplication.Controls.Add(Me.lnklblManualActiviate)
        Me.pnlActivateApplication.Controls.Add(Me.grpLicense)
        Me.pnlActivateApplication.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlActivateApplication.ForeColor = System.Drawing.SystemColors.Window
        Me.pnlActivateApplication.Location = New System.Drawing.Point(656, 57)
        Me.pnlActivateApplication.Name = "pnlActivateApplication"
        Me.pnlActivateApplication.Size = New System.Drawing.Size(482, 316)
        Me.pnlActivateApplication.TabIndex = 33
        Me.pnlActivateApplication.Visible = False
        '
        'lnklblImportCertificate
        '
        Me.lnklblImportCertificate.AutoSize = True
        Me.lnklblImportCertificate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblImportCertificate.LinkColor = System.Drawing.Color.Black
        Me.lnklblImportCertificate.Location = New System.Drawing.Point(22, 161)
        Me.lnklblImportCertificate.Name = "lnklblImportCertificate"
        Me.lnklblImportCertificate.Size = New System.Drawing.Size(197, 16)
        Me.lnklblImportCertificate.TabIndex = 44
        Me.lnklblImportCertificate.TabStop = True
        Me.lnklblImportCertificate.Text = "Import Activation Certificate"
        '
        'rtbActivateNotes
        '
        Me.rtbActivateNotes.BackColor = System.Drawing.Color.White
        Me.rtbActivateNotes.Location = New System.Drawing.Point(15, 215)
        Me.rtbActivateNotes.Name = "rtbActivateNotes"
        Me.rtbActivateNotes.ReadOnly = True
        Me.rtbActivateNotes.Size = New System.Drawing.Size(457, 98)
        Me.rtbActivateNotes.TabIndex = 13
        Me.rtbActivateNotes.TabStop = False
        Me.rtbActivateNotes.Text = ""
        '
        'grpLicense
        '
        Me.grpLicense.Controls.Add(Me.pnlInstallationID)
        Me.grpLicense.Controls.Add(Me.btnActivate)
        Me.grpLicense.Controls.Add(Me.btnPaste)
        Me.grpLicense.Controls.Add(Me.txtLicense)
        Me.grpLicense.Controls.Add(Me.lblEnterCode)
        Me.grpLicense.Location = New System.Drawing.Point(15, 3)
        Me.grpLicense.Name = "grpLicense"
        Me.grpLicense.Size = New System.Drawing.Size(457, 158)
        Me.grpLicense.TabIndex = 10
        Me.grpLicense.TabStop = False
        '
        'pnlInstallationID
        '
        Me.pnlInstallationID.Controls.Add(Me.btnPaste2)
        Me.pnlInstallationID.Controls.Add(Me.txtUnlockCode)
        Me.pnlInstallationID.Controls.Add(Me.lblUnlockCode)
        Me.pnlInstallationID.Controls.Add(Me.btnCopy_InstallationID)
        Me.pnlInstallationID.Controls.Add(Me.txtInstallationID)
        Me.pnlInstallationID.Controls.Add(Me.lblInstallationID)
        Me.pnlInstallationID.Location = New System.Drawing.Point(8, 87)
        Me.pnlInstallationID.Name = "pnlInstallationID"
        Me.pnlInstallationID.Size = New System.Drawing.Size(449, 64)
        Me.pnlInstallationID.TabIndex = 6
        '
        'txtUnlockCode
        '
        Me.txtUnlockCode.Location = New System.Drawing.Point(141, 9)
        Me.txtUnlockCode.Name = "txtUnlockCode"
        Me.txtUnlockCode.Size = New System.Drawing.Size(261, 21)
        Me.txtUnlockCode.TabIndex = 9
        '
        'btnCopy_InstallationID
        '
        Me.btnCopy_InstallationID.Image = CType(resources.GetObject("btnCopy_InstallationID.Image"), System.Drawing.Image)
        Me.btnCopy_InstallationID.Location = New System.Drawing.Point(410, 34)
        Me.btnCopy_InstallationID.Name = "btnCopy_InstallationID"
        Me.btnCopy_InstallationID.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_InstallationID.TabIndex = 7
        Me.btnCopy_InstallationID.UseVisualStyleBackColor = True
        '
        'txtInstallationID
        '
        Me.txtInstallationID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstallationID.Location = New System.Drawing.Point(141, 41)
        Me.txtInstallationID.Name = "txtInstallationID"
        Me.txtInstallationID.ReadOnly = True
        Me.txtInstallationID.Size = New System.Drawing.Size(261, 14)
        Me.txtInstallationID.TabIndex = 6
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(149, 57)
        Me.txtLicense.MaxLength = 20
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(261, 21)
        Me.txtLicense.TabIndex = 1
        '
        'lblEnterCode
        '
        Me.lblEnterCode.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterCode.Location = New System.Drawing.Point(8, 13)
        Me.lblEnterCode.Name = "lblEnterCode"
        Me.lblEnterCode.Size = New System.Drawing.Size(404, 42)
        Me.lblEnterCode.TabIndex = 0
        Me.lblEnterCode.Text = "Please enter your license code below and click 'Activate'."
        '
        'pnlActivationRequired
        '
        Me.pnlActivationRequired.Controls.Add(Me.lblActivationRequiredText)
        Me.pnlActivationRequired.Controls.Add(Me.optBuy)
        Me.pnlActivationRequired.Controls.Add(Me.optTry)
        Me.pnlActivationRequired.Controls.Add(Me.optActivate)
        Me.pnlActivationRequired.Location = New System.Drawing.Point(163, 57)
        Me.pnlActivationRequired.Name = "pnlActivationRequired"
        Me.pnlActivationRequired.Size = New System.Drawing.Size(482, 316)
        Me.pnlActivationRequired.TabIndex = 32
        Me.pnlActivationRequired.Visible = False
        '
        'optBuy
        '
        Me.optBuy.AutoSize = True
        Me.optBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBuy.Location = New System.Drawing.Point(112, 198)
        Me.optBuy.Name = "optBuy"
        Me.optBuy.Size = New System.Drawing.Size(133, 20)
        Me.optBuy.TabIndex = 7
        Me.optBuy.Text = "Buy application"
        Me.optBuy.UseVisualStyleBackColor = True
        '
        'optTry
        '
        Me.optTry.AutoSize = True
        Me.optTry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTry.Location = New System.Drawing.Point(112, 157)
        Me.optTry.Name = "optTry"
        Me.optTry.Size = New System.Drawing.Size(130, 20)
        Me.optTry.TabIndex = 6
        Me.optTry.Text = "Try application"
        Me.optTry.UseVisualStyleBackColor = True
        '
        'optActivate
        '
        Me.optActivate.AutoSize = True
        Me.optActivate.Checked = True
        Me.optActivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optActivate.Location = New System.Drawing.Point(112, 116)
        Me.optActivate.Name = "optActivate"
        Me.optActivate.Size = New System.Drawing.Size(163, 20)
        Me.optActivate.TabIndex = 5
        Me.optActivate.TabStop = True
        Me.optActivate.Text = "Activate application"
        Me.optActivate.UseVisualStyleBackColor = True
        '
        'tmrProgress
        '
        Me.tmrProgress.Interval = 1
        '
        'erpRegistration
        '
        Me.erpRegistration.ContainerControl = Me
        '
        'PanelProgress
        '
        Me.PanelProgress.Controls.Add(Me.SpinningLoader)
        Me.PanelProgress.Location = New System.Drawing.Point(6, 436)
        Me.PanelProgress.Name = "PanelProgress"
        Me.PanelProgress.Size = New System.Drawing.Size(83, 74)
        Me.PanelProgress.TabIndex = 38
        Me.PanelProgress.Visible = False
        '
        'SpinningLoader
        '
        Me.SpinningLoader.Image = Global.ControlActivation.My.Resources.Resources.ajax_loader1
        Me.SpinningLoader.Location = New System.Drawing.Point(16, 12)
        Me.SpinningLoader.Name = "SpinningLoader"
        Me.SpinningLoader.Size = New System.Drawing.Size(50, 50)
        Me.SpinningLoader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SpinningLoader.TabIndex = 43
        Me.SpinningLoader.TabStop = False
        '
        'pnlManualDeactivation
        '
        Me.pnlManualDeactivation.Controls.Add(Me.rtbManualDeActivationNotes)
        Me.pnlManualDeactivation.Controls.Add(Me.grpRemove)
        Me.pnlManualDeactivation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlManualDeactivation.Location = New System.Drawing.Point(653, 710)
        Me.pnlManualDeactivation.Name = "pnlManualDeactivation"
        Me.pnlManualDeactivation.Size = New System.Drawing.Size(482, 316)
        Me.pnlManualDeactivation.TabIndex = 39
        Me.pnlManualDeactivation.Visible = False
        '
        'rtbManualDeActivationNotes
        '
        Me.rtbManualDeActivationNotes.BackColor = System.Drawing.Color.White
        Me.rtbManualDeActivationNotes.Location = New System.Drawing.Point(9, 143)
        Me.rtbManualDeActivationNotes.Name = "rtbManualDeActivationNotes"
        Me.rtbManualDeActivationNotes.ReadOnly = True
        Me.rtbManualDeActivationNotes.Size = New System.Drawing.Size(460, 154)
        Me.rtbManualDeActivationNotes.TabIndex = 12
        Me.rtbManualDeActivationNotes.Text = ""
        '
        'grpRemove
        '
        Me.grpRemove.Controls.Add(Me.lblEnterProofOfRemovalCode)
        Me.grpRemove.Controls.Add(Me.btnCopy_RemovalCode)
        Me.grpRemove.Controls.Add(Me.pnlInstallationID2)
        Me.grpRemove.Controls.Add(Me.txtRemovalCode)
        Me.grpRemove.Controls.Add(Me.btnRemove)
        Me.grpRemove.Location = New System.Drawing.Point(9, 13)
        Me.grpRemove.Name = "grpRemove"
        Me.grpRemove.Size = New System.Drawing.Size(460, 124)
        Me.grpRemove.TabIndex = 11
        Me.grpRemove.TabStop = False
        '
        'lblEnterProofOfRemovalCode
        '
        Me.lblEnterProofOfRemovalCode.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterProofOfRemovalCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterProofOfRemovalCode.Location = New System.Drawing.Point(7, 11)
        Me.lblEnterProofOfRemovalCode.Name = "lblEnterProofOfRemovalCode"
        Me.lblEnterProofOfRemovalCode.Size = New System.Drawing.Size(404, 42)
        Me.lblEnterProofOfRemovalCode.TabIndex = 42
        Me.lblEnterProofOfRemovalCode.Text = "Please click 'Remove' to generate your Proof Of Removal Code."
        '
        'btnCopy_RemovalCode
        '
        Me.btnCopy_RemovalCode.Image = CType(resources.GetObject("btnCopy_RemovalCode.Image"), System.Drawing.Image)
        Me.btnCopy_RemovalCode.Location = New System.Drawing.Point(371, 58)
        Me.btnCopy_RemovalCode.Name = "btnCopy_RemovalCode"
        Me.btnCopy_RemovalCode.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_RemovalCode.TabIndex = 13
        Me.btnCopy_RemovalCode.UseVisualStyleBackColor = True
        '
        'pnlInstallationID2
        '
        Me.pnlInstallationID2.Controls.Add(Me.btnCopy_InstallationID2)
        Me.pnlInstallationID2.Controls.Add(Me.txtInstallationID2)
        Me.pnlInstallationID2.Controls.Add(Me.lblInstallationID2)
        Me.pnlInstallationID2.Location = New System.Drawing.Point(6, 92)
        Me.pnlInstallationID2.Name = "pnlInstallationID2"
        Me.pnlInstallationID2.Size = New System.Drawing.Size(405, 26)
        Me.pnlInstallationID2.TabIndex = 9
        '
        'btnCopy_InstallationID2
        '
        Me.btnCopy_InstallationID2.Image = CType(resources.GetObject("btnCopy_InstallationID2.Image"), System.Drawing.Image)
        Me.btnCopy_InstallationID2.Location = New System.Drawing.Point(366, 0)
        Me.btnCopy_InstallationID2.Name = "btnCopy_InstallationID2"
        Me.btnCopy_InstallationID2.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_InstallationID2.TabIndex = 7
        Me.btnCopy_InstallationID2.UseVisualStyleBackColor = True
        '
        'txtInstallationID2
        '
        Me.txtInstallationID2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstallationID2.Location = New System.Drawing.Point(134, 6)
        Me.txtInstallationID2.Name = "txtInstallationID2"
        Me.txtInstallationID2.ReadOnly = True
        Me.txtInstallationID2.Size = New System.Drawing.Size(209, 14)
        Me.txtInstallationID2.TabIndex = 6
        '
        'txtRemovalCode
        '
        Me.txtRemovalCode.Location = New System.Drawing.Point(139, 62)
        Me.txtRemovalCode.MaxLength = 18
        Me.txtRemovalCode.Name = "txtRemovalCode"
        Me.txtRemovalCode.ReadOnly = True
        Me.txtRemovalCode.Size = New System.Drawing.Size(209, 21)
        Me.txtRemovalCode.TabIndex = 12
        '
        'pnlImportCertificate
        '
        Me.pnlImportCertificate.BackColor = System.Drawing.Color.White
        Me.pnlImportCertificate.Controls.Add(Me.rtbImportNotes)
        Me.pnlImportCertificate.Controls.Add(Me.lnklblWebActivate2)
        Me.pnlImportCertificate.Controls.Add(Me.grpImportCertificate)
        Me.pnlImportCertificate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlImportCertificate.ForeColor = System.Drawing.SystemColors.Window
        Me.pnlImportCertificate.Location = New System.Drawing.Point(1147, 388)
        Me.pnlImportCertificate.Name = "pnlImportCertificate"
        Me.pnlImportCertificate.Size = New System.Drawing.Size(482, 316)
        Me.pnlImportCertificate.TabIndex = 40
        Me.pnlImportCertificate.Visible = False
        '
        'rtbImportNotes
        '
        Me.rtbImportNotes.BackColor = System.Drawing.Color.White
        Me.rtbImportNotes.Location = New System.Drawing.Point(15, 228)
        Me.rtbImportNotes.Name = "rtbImportNotes"
        Me.rtbImportNotes.ReadOnly = True
        Me.rtbImportNotes.Size = New System.Drawing.Size(457, 85)
        Me.rtbImportNotes.TabIndex = 13
        Me.rtbImportNotes.TabStop = False
        Me.rtbImportNotes.Text = resources.GetString("rtbImportNotes.Text")
        '
        'lnklblWebActivate2
        '
        Me.lnklblWebActivate2.AutoSize = True
        Me.lnklblWebActivate2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblWebActivate2.LinkColor = System.Drawing.Color.Black
        Me.lnklblWebActivate2.Location = New System.Drawing.Point(17, 207)
        Me.lnklblWebActivate2.Name = "lnklblWebActivate2"
        Me.lnklblWebActivate2.Size = New System.Drawing.Size(321, 16)
        Me.lnklblWebActivate2.TabIndex = 12
        Me.lnklblWebActivate2.TabStop = True
        Me.lnklblWebActivate2.Text = "Use the browser to get a Activation Certificate"
        '
        'grpImportCertificate
        '
        Me.grpImportCertificate.Controls.Add(Me.pnlInstallationID3)
        Me.grpImportCertificate.Controls.Add(Me.btnImportCertificate)
        Me.grpImportCertificate.Controls.Add(Me.btnPaste_LicenseCertificate)
        Me.grpImportCertificate.Controls.Add(Me.txtLicenseCertificate)
        Me.grpImportCertificate.Controls.Add(Me.lblEnterLicenseCertificate)
        Me.grpImportCertificate.Location = New System.Drawing.Point(15, 3)
        Me.grpImportCertificate.Name = "grpImportCertificate"
        Me.grpImportCertificate.Size = New System.Drawing.Size(457, 201)
        Me.grpImportCertificate.TabIndex = 10
        Me.grpImportCertificate.TabStop = False
        '
        'pnlInstallationID3
        '
        Me.pnlInstallationID3.Controls.Add(Me.btnCopy_IC_LicenseCode)
        Me.pnlInstallationID3.Controls.Add(Me.txtImportLN)
        Me.pnlInstallationID3.Controls.Add(Me.lblImportLN)
        Me.pnlInstallationID3.Controls.Add(Me.btnCopy_InstallationID3)
        Me.pnlInstallationID3.Controls.Add(Me.txtInstallationID3)
        Me.pnlInstallationID3.Controls.Add(Me.lblInstallationID3)
        Me.pnlInstallationID3.Location = New System.Drawing.Point(5, 137)
        Me.pnlInstallationID3.Name = "pnlInstallationID3"
        Me.pnlInstallationID3.Size = New System.Drawing.Size(446, 60)
        Me.pnlInstallationID3.TabIndex = 6
        '
        'btnCopy_IC_LicenseCode
        '
        Me.btnCopy_IC_LicenseCode.Image = CType(resources.GetObject("btnCopy_IC_LicenseCode.Image"), System.Drawing.Image)
        Me.btnCopy_IC_LicenseCode.Location = New System.Drawing.Point(410, 29)
        Me.btnCopy_IC_LicenseCode.Name = "btnCopy_IC_LicenseCode"
        Me.btnCopy_IC_LicenseCode.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_IC_LicenseCode.TabIndex = 51
        Me.btnCopy_IC_LicenseCode.UseVisualStyleBackColor = True
        '
        'txtImportLN
        '
        Me.txtImportLN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtImportLN.Location = New System.Drawing.Point(129, 33)
        Me.txtImportLN.MaxLength = 18
        Me.txtImportLN.Name = "txtImportLN"
        Me.txtImportLN.ReadOnly = True
        Me.txtImportLN.Size = New System.Drawing.Size(274, 21)
        Me.txtImportLN.TabIndex = 50
        '
        'btnCopy_InstallationID3
        '
        Me.btnCopy_InstallationID3.Image = CType(resources.GetObject("btnCopy_InstallationID3.Image"), System.Drawing.Image)
        Me.btnCopy_InstallationID3.Location = New System.Drawing.Point(410, 3)
        Me.btnCopy_InstallationID3.Name = "btnCopy_InstallationID3"
        Me.btnCopy_InstallationID3.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_InstallationID3.TabIndex = 7
        Me.btnCopy_InstallationID3.UseVisualStyleBackColor = True
        '
        'txtInstallationID3
        '
        Me.txtInstallationID3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInstallationID3.Location = New System.Drawing.Point(129, 6)
        Me.txtInstallationID3.Name = "txtInstallationID3"
        Me.txtInstallationID3.ReadOnly = True
        Me.txtInstallationID3.Size = New System.Drawing.Size(274, 14)
        Me.txtInstallationID3.TabIndex = 6
        '
        'btnImportCertificate
        '
        Me.btnImportCertificate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportCertificate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnImportCertificate.Location = New System.Drawing.Point(8, 54)
        Me.btnImportCertificate.Name = "btnImportCertificate"
        Me.btnImportCertificate.Size = New System.Drawing.Size(110, 30)
        Me.btnImportCertificate.TabIndex = 3
        Me.btnImportCertificate.Text = "Import"
        Me.btnImportCertificate.UseVisualStyleBackColor = True
        '
        'txtLicenseCertificate
        '
        Me.txtLicenseCertificate.Location = New System.Drawing.Point(136, 54)
        Me.txtLicenseCertificate.MaxLength = 250
        Me.txtLicenseCertificate.Multiline = True
        Me.txtLicenseCertificate.Name = "txtLicenseCertificate"
        Me.txtLicenseCertificate.Size = New System.Drawing.Size(272, 81)
        Me.txtLicenseCertificate.TabIndex = 1
        '
        'lblEnterLicenseCertificate
        '
        Me.lblEnterLicenseCertificate.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterLicenseCertificate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterLicenseCertificate.Location = New System.Drawing.Point(8, 13)
        Me.lblEnterLicenseCertificate.Name = "lblEnterLicenseCertificate"
        Me.lblEnterLicenseCertificate.Size = New System.Drawing.Size(404, 42)
        Me.lblEnterLicenseCertificate.TabIndex = 0
        Me.lblEnterLicenseCertificate.Text = "Please enter your activation certificate below and click 'Import'."
        '
        'pnlExportCertificate
        '
        Me.pnlExportCertificate.Controls.Add(Me.lnklblWebDeactivate)
        Me.pnlExportCertificate.Controls.Add(Me.rtbExportNotes)
        Me.pnlExportCertificate.Controls.Add(Me.grpExportCertificate)
        Me.pnlExportCertificate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlExportCertificate.Location = New System.Drawing.Point(1147, 710)
        Me.pnlExportCertificate.Name = "pnlExportCertificate"
        Me.pnlExportCertificate.Size = New System.Drawing.Size(482, 316)
        Me.pnlExportCertificate.TabIndex = 41
        '
        'lnklblWebDeactivate
        '
        Me.lnklblWebDeactivate.AutoSize = True
        Me.lnklblWebDeactivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblWebDeactivate.LinkColor = System.Drawing.Color.Black
        Me.lnklblWebDeactivate.Location = New System.Drawing.Point(12, 196)
        Me.lnklblWebDeactivate.Name = "lnklblWebDeactivate"
        Me.lnklblWebDeactivate.Size = New System.Drawing.Size(377, 16)
        Me.lnklblWebDeactivate.TabIndex = 13
        Me.lnklblWebDeactivate.TabStop = True
        Me.lnklblWebDeactivate.Text = "Use the browser to return the De-Activation Certificate"
        '
        'rtbExportNotes
        '
        Me.rtbExportNotes.BackColor = System.Drawing.Color.White
        Me.rtbExportNotes.Location = New System.Drawing.Point(9, 215)
        Me.rtbExportNotes.Name = "rtbExportNotes"
        Me.rtbExportNotes.ReadOnly = True
        Me.rtbExportNotes.Size = New System.Drawing.Size(460, 98)
        Me.rtbExportNotes.TabIndex = 12
        Me.rtbExportNotes.Text = resources.GetString("rtbExportNotes.Text")
        '
        'grpExportCertificate
        '
        Me.grpExportCertificate.Controls.Add(Me.btnPaste_EC_LicenseCode)
        Me.grpExportCertificate.Controls.Add(Me.txtExportLN)
        Me.grpExportCertificate.Controls.Add(Me.lblExportLN)
        Me.grpExportCertificate.Controls.Add(Me.lblEnterRemovalCertificate)
        Me.grpExportCertificate.Controls.Add(Me.btnCopy_ExportCertificate)
        Me.grpExportCertificate.Controls.Add(Me.txtExportCertificate)
        Me.grpExportCertificate.Controls.Add(Me.btnExportCertificate)
        Me.grpExportCertificate.Location = New System.Drawing.Point(12, 3)
        Me.grpExportCertificate.Name = "grpExportCertificate"
        Me.grpExportCertificate.Size = New System.Drawing.Size(460, 193)
        Me.grpExportCertificate.TabIndex = 11
        Me.grpExportCertificate.TabStop = False
        '
        'txtExportLN
        '
        Me.txtExportLN.Location = New System.Drawing.Point(173, 65)
        Me.txtExportLN.MaxLength = 18
        Me.txtExportLN.Name = "txtExportLN"
        Me.txtExportLN.Size = New System.Drawing.Size(206, 21)
        Me.txtExportLN.TabIndex = 48
        '
        'lblEnterRemovalCertificate
        '
        Me.lblEnterRemovalCertificate.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterRemovalCertificate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterRemovalCertificate.Location = New System.Drawing.Point(9, 16)
        Me.lblEnterRemovalCertificate.Name = "lblEnterRemovalCertificate"
        Me.lblEnterRemovalCertificate.Size = New System.Drawing.Size(404, 42)
        Me.lblEnterRemovalCertificate.TabIndex = 14
        Me.lblEnterRemovalCertificate.Text = "Please enter License Number and click 'Export' to generate your De-Activation Cert" & _
    "ificate."
        '
        'btnCopy_ExportCertificate
        '
        Me.btnCopy_ExportCertificate.Image = CType(resources.GetObject("btnCopy_ExportCertificate.Image"), System.Drawing.Image)
        Me.btnCopy_ExportCertificate.Location = New System.Drawing.Point(388, 99)
        Me.btnCopy_ExportCertificate.Name = "btnCopy_ExportCertificate"
        Me.btnCopy_ExportCertificate.Size = New System.Drawing.Size(33, 26)
        Me.btnCopy_ExportCertificate.TabIndex = 13
        Me.btnCopy_ExportCertificate.UseVisualStyleBackColor = True
        '
        'txtExportCertificate
        '
        Me.txtExportCertificate.Location = New System.Drawing.Point(173, 99)
        Me.txtExportCertificate.MaxLength = 250
        Me.txtExportCertificate.Multiline = True
        Me.txtExportCertificate.Name = "txtExportCertificate"
        Me.txtExportCertificate.ReadOnly = True
        Me.txtExportCertificate.Size = New System.Drawing.Size(209, 87)
        Me.txtExportCertificate.TabIndex = 12
        '
        'btnExportCertificate
        '
        Me.btnExportCertificate.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnExportCertificate.Location = New System.Drawing.Point(23, 99)
        Me.btnExportCertificate.Name = "btnExportCertificate"
        Me.btnExportCertificate.Size = New System.Drawing.Size(110, 30)
        Me.btnExportCertificate.TabIndex = 11
        Me.btnExportCertificate.Text = "Export"
        Me.btnExportCertificate.UseVisualStyleBackColor = True
        '
        'pnlBuy
        '
        Me.pnlBuy.Controls.Add(Me.buyCancel)
        Me.pnlBuy.Controls.Add(Me.buyReload)
        Me.pnlBuy.Controls.Add(Me.buyOpenInBrowser)
        Me.pnlBuy.Controls.Add(Me.lblBuy)
        Me.pnlBuy.Controls.Add(Me.hostStore)
        Me.pnlBuy.Location = New System.Drawing.Point(2, 1)
        Me.pnlBuy.Name = "pnlBuy"
        Me.pnlBuy.Size = New System.Drawing.Size(400, 400)
        Me.pnlBuy.TabIndex = 44
        Me.pnlBuy.Visible = False
        '
        'buyCancel
        '
        Me.buyCancel.Location = New System.Drawing.Point(310, 365)
        Me.buyCancel.Name = "buyCancel"
        Me.buyCancel.Size = New System.Drawing.Size(75, 23)
        Me.buyCancel.TabIndex = 6
        Me.buyCancel.Text = "Cancel"
        Me.buyCancel.UseVisualStyleBackColor = True
        '
        'buyReload
        '
        Me.buyReload.Location = New System.Drawing.Point(229, 365)
        Me.buyReload.Name = "buyReload"
        Me.buyReload.Size = New System.Drawing.Size(75, 23)
        Me.buyReload.TabIndex = 5
        Me.buyReload.Text = "Reload"
        Me.buyReload.UseVisualStyleBackColor = True
        '
        'buyOpenInBrowser
        '
        Me.buyOpenInBrowser.Location = New System.Drawing.Point(71, 365)
        Me.buyOpenInBrowser.Name = "buyOpenInBrowser"
        Me.buyOpenInBrowser.Size = New System.Drawing.Size(151, 23)
        Me.buyOpenInBrowser.TabIndex = 4
        Me.buyOpenInBrowser.Text = "Open In Browser"
        Me.buyOpenInBrowser.UseVisualStyleBackColor = True
        '
        'lblBuy
        '
        Me.lblBuy.AutoSize = True
        Me.lblBuy.Font = New System.Drawing.Font("Verdana", 14.75!, System.Drawing.FontStyle.Bold)
        Me.lblBuy.Location = New System.Drawing.Point(168, 8)
        Me.lblBuy.Name = "lblBuy"
        Me.lblBuy.Size = New System.Drawing.Size(54, 25)
        Me.lblBuy.TabIndex = 3
        Me.lblBuy.Text = "Buy"
        Me.lblBuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hostStore
        '
        Me.hostStore.Location = New System.Drawing.Point(0, 40)
        Me.hostStore.Name = "hostStore"
        Me.hostStore.Size = New System.Drawing.Size(400, 300)
        Me.hostStore.TabIndex = 2
        Me.hostStore.Text = "hostStore"
        Me.hostStore.Child = Nothing
        '
        'pnlActivateAfterPurchase
        '
        Me.pnlActivateAfterPurchase.Controls.Add(Me.iconAAPDone4)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.iconAAPDone3)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.iconAAPDone2)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.iconAAPDone1)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.btnAAP4)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.txtAAPlicense4)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.lblAAP4)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.btnAAP3)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.txtAAPlicense3)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.lblAAP3)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.btnAAP2)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.txtAAPlicense2)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.lblAAP2)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.btnAAP1)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.txtAAPlicense1)
        Me.pnlActivateAfterPurchase.Controls.Add(Me.lblAAP1)
        Me.pnlActivateAfterPurchase.Location = New System.Drawing.Point(450, 0)
        Me.pnlActivateAfterPurchase.Name = "pnlActivateAfterPurchase"
        Me.pnlActivateAfterPurchase.Size = New System.Drawing.Size(482, 316)
        Me.pnlActivateAfterPurchase.TabIndex = 45
        '
        'iconAAPDone4
        '
        Me.iconAAPDone4.Image = Global.ControlActivation.My.Resources.Resources.warning_icons_tick44
        Me.iconAAPDone4.Location = New System.Drawing.Point(354, 184)
        Me.iconAAPDone4.Name = "iconAAPDone4"
        Me.iconAAPDone4.Size = New System.Drawing.Size(30, 30)
        Me.iconAAPDone4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconAAPDone4.TabIndex = 16
        Me.iconAAPDone4.TabStop = False
        '
        'iconAAPDone3
        '
        Me.iconAAPDone3.Image = Global.ControlActivation.My.Resources.Resources.warning_icons_tick44
        Me.iconAAPDone3.Location = New System.Drawing.Point(354, 144)
        Me.iconAAPDone3.Name = "iconAAPDone3"
        Me.iconAAPDone3.Size = New System.Drawing.Size(30, 30)
        Me.iconAAPDone3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconAAPDone3.TabIndex = 15
        Me.iconAAPDone3.TabStop = False
        '
        'iconAAPDone2
        '
        Me.iconAAPDone2.Image = Global.ControlActivation.My.Resources.Resources.warning_icons_tick44
        Me.iconAAPDone2.Location = New System.Drawing.Point(354, 103)
        Me.iconAAPDone2.Name = "iconAAPDone2"
        Me.iconAAPDone2.Size = New System.Drawing.Size(30, 30)
        Me.iconAAPDone2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconAAPDone2.TabIndex = 14
        Me.iconAAPDone2.TabStop = False
        '
        'iconAAPDone1
        '
        Me.iconAAPDone1.Image = Global.ControlActivation.My.Resources.Resources.warning_icons_tick44
        Me.iconAAPDone1.Location = New System.Drawing.Point(354, 64)
        Me.iconAAPDone1.Name = "iconAAPDone1"
        Me.iconAAPDone1.Size = New System.Drawing.Size(30, 30)
        Me.iconAAPDone1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconAAPDone1.TabIndex = 13
        Me.iconAAPDone1.TabStop = False
        '
        'btnAAP4
        '
        Me.btnAAP4.Location = New System.Drawing.Point(354, 187)
        Me.btnAAP4.Name = "btnAAP4"
        Me.btnAAP4.Size = New System.Drawing.Size(98, 23)
        Me.btnAAP4.TabIndex = 12
        Me.btnAAP4.Text = "Activate"
        Me.btnAAP4.UseVisualStyleBackColor = True
        '
        'txtAAPlicense4
        '
        Me.txtAAPlicense4.Location = New System.Drawing.Point(227, 189)
        Me.txtAAPlicense4.MaxLength = 20
        Me.txtAAPlicense4.Name = "txtAAPlicense4"
        Me.txtAAPlicense4.Size = New System.Drawing.Size(120, 20)
        Me.txtAAPlicense4.TabIndex = 11
        '
        'lblAAP4
        '
        Me.lblAAP4.AutoSize = True
        Me.lblAAP4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblAAP4.Location = New System.Drawing.Point(7, 192)
        Me.lblAAP4.Name = "lblAAP4"
        Me.lblAAP4.Size = New System.Drawing.Size(121, 14)
        Me.lblAAP4.TabIndex = 10
        Me.lblAAP4.Text = "Activate Product 4"
        '
        'btnAAP3
        '
        Me.btnAAP3.Location = New System.Drawing.Point(354, 147)
        Me.btnAAP3.Name = "btnAAP3"
        Me.btnAAP3.Size = New System.Drawing.Size(98, 23)
        Me.btnAAP3.TabIndex = 9
        Me.btnAAP3.Text = "Activate"
        Me.btnAAP3.UseVisualStyleBackColor = True
        '
        'txtAAPlicense3
        '
        Me.txtAAPlicense3.Location = New System.Drawing.Point(228, 149)
        Me.txtAAPlicense3.MaxLength = 20
        Me.txtAAPlicense3.Name = "txtAAPlicense3"
        Me.txtAAPlicense3.Size = New System.Drawing.Size(119, 20)
        Me.txtAAPlicense3.TabIndex = 8
        '
        'lblAAP3
        '
        Me.lblAAP3.AutoSize = True
        Me.lblAAP3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblAAP3.Location = New System.Drawing.Point(7, 152)
        Me.lblAAP3.Name = "lblAAP3"
        Me.lblAAP3.Size = New System.Drawing.Size(121, 14)
        Me.lblAAP3.TabIndex = 7
        Me.lblAAP3.Text = "Activate Product 3"
        '
        'btnAAP2
        '
        Me.btnAAP2.Location = New System.Drawing.Point(354, 106)
        Me.btnAAP2.Name = "btnAAP2"
        Me.btnAAP2.Size = New System.Drawing.Size(98, 23)
        Me.btnAAP2.TabIndex = 6
        Me.btnAAP2.Text = "Activate"
        Me.btnAAP2.UseVisualStyleBackColor = True
        '
        'txtAAPlicense2
        '
        Me.txtAAPlicense2.Location = New System.Drawing.Point(228, 108)
        Me.txtAAPlicense2.MaxLength = 20
        Me.txtAAPlicense2.Name = "txtAAPlicense2"
        Me.txtAAPlicense2.Size = New System.Drawing.Size(119, 20)
        Me.txtAAPlicense2.TabIndex = 5
        '
        'lblAAP2
        '
        Me.lblAAP2.AutoSize = True
        Me.lblAAP2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblAAP2.Location = New System.Drawing.Point(7, 111)
        Me.lblAAP2.Name = "lblAAP2"
        Me.lblAAP2.Size = New System.Drawing.Size(121, 14)
        Me.lblAAP2.TabIndex = 4
        Me.lblAAP2.Text = "Activate Product 2"
        '
        'btnAAP1
        '
        Me.btnAAP1.Location = New System.Drawing.Point(355, 68)
        Me.btnAAP1.Name = "btnAAP1"
        Me.btnAAP1.Size = New System.Drawing.Size(98, 23)
        Me.btnAAP1.TabIndex = 3
        Me.btnAAP1.Text = "Activate"
        Me.btnAAP1.UseVisualStyleBackColor = True
        '
        'txtAAPlicense1
        '
        Me.txtAAPlicense1.Location = New System.Drawing.Point(228, 70)
        Me.txtAAPlicense1.MaxLength = 20
        Me.txtAAPlicense1.Name = "txtAAPlicense1"
        Me.txtAAPlicense1.Size = New System.Drawing.Size(120, 20)
        Me.txtAAPlicense1.TabIndex = 2
        '
        'lblAAP1
        '
        Me.lblAAP1.AutoSize = True
        Me.lblAAP1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblAAP1.Location = New System.Drawing.Point(8, 73)
        Me.lblAAP1.Name = "lblAAP1"
        Me.lblAAP1.Size = New System.Drawing.Size(121, 14)
        Me.lblAAP1.TabIndex = 0
        Me.lblAAP1.Text = "Activate Product 1"
        '
        'lblCouponOffer
        '
        Me.lblCouponOffer.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCouponOffer.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblCouponOffer.Location = New System.Drawing.Point(40, 80)
        Me.lblCouponOffer.Name = "lblCouponOffer"
        Me.lblCouponOffer.Size = New System.Drawing.Size(399, 31)
        Me.lblCouponOffer.TabIndex = 0
        Me.lblCouponOffer.Text = "lblCouponOffer"
        Me.lblCouponOffer.Visible = False
        '
        'lblCouponOfferDetail
        '
        Me.lblCouponOfferDetail.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCouponOfferDetail.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCouponOfferDetail.Location = New System.Drawing.Point(40, 116)
        Me.lblCouponOfferDetail.Name = "lblCouponOfferDetail"
        Me.lblCouponOfferDetail.Size = New System.Drawing.Size(433, 54)
        Me.lblCouponOfferDetail.TabIndex = 0
        Me.lblCouponOfferDetail.Text = "lblCouponOfferDetail"
        Me.lblCouponOfferDetail.Visible = False
        '
        'btnPaste_EC_LicenseCode
        '
        Me.btnPaste_EC_LicenseCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Paste", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPaste_EC_LicenseCode.Image = CType(resources.GetObject("btnPaste_EC_LicenseCode.Image"), System.Drawing.Image)
        Me.btnPaste_EC_LicenseCode.Location = New System.Drawing.Point(388, 61)
        Me.btnPaste_EC_LicenseCode.Name = "btnPaste_EC_LicenseCode"
        Me.btnPaste_EC_LicenseCode.Size = New System.Drawing.Size(33, 26)
        Me.btnPaste_EC_LicenseCode.TabIndex = 49
        Me.btnPaste_EC_LicenseCode.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Paste
        Me.btnPaste_EC_LicenseCode.UseVisualStyleBackColor = True
        '
        'lblExportLN
        '
        Me.lblExportLN.AutoSize = True
        Me.lblExportLN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_LicenseNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblExportLN.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExportLN.Location = New System.Drawing.Point(25, 67)
        Me.lblExportLN.Name = "lblExportLN"
        Me.lblExportLN.Size = New System.Drawing.Size(112, 14)
        Me.lblExportLN.TabIndex = 47
        Me.lblExportLN.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_LicenseNumber
        '
        'lblImportLN
        '
        Me.lblImportLN.AutoSize = True
        Me.lblImportLN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_LicenseNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblImportLN.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblImportLN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblImportLN.Location = New System.Drawing.Point(3, 41)
        Me.lblImportLN.Name = "lblImportLN"
        Me.lblImportLN.Size = New System.Drawing.Size(103, 13)
        Me.lblImportLN.TabIndex = 49
        Me.lblImportLN.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_LicenseNumber
        '
        'lblInstallationID3
        '
        Me.lblInstallationID3.AutoSize = True
        Me.lblInstallationID3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_InstallationID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblInstallationID3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstallationID3.Location = New System.Drawing.Point(3, 5)
        Me.lblInstallationID3.Name = "lblInstallationID3"
        Me.lblInstallationID3.Size = New System.Drawing.Size(93, 13)
        Me.lblInstallationID3.TabIndex = 5
        Me.lblInstallationID3.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_InstallationID
        '
        'btnPaste_LicenseCertificate
        '
        Me.btnPaste_LicenseCertificate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Paste", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPaste_LicenseCertificate.Image = CType(resources.GetObject("btnPaste_LicenseCertificate.Image"), System.Drawing.Image)
        Me.btnPaste_LicenseCertificate.Location = New System.Drawing.Point(415, 60)
        Me.btnPaste_LicenseCertificate.Name = "btnPaste_LicenseCertificate"
        Me.btnPaste_LicenseCertificate.Size = New System.Drawing.Size(33, 26)
        Me.btnPaste_LicenseCertificate.TabIndex = 2
        Me.btnPaste_LicenseCertificate.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Paste
        Me.btnPaste_LicenseCertificate.UseVisualStyleBackColor = True
        '
        'lblInstallationID2
        '
        Me.lblInstallationID2.AutoSize = True
        Me.lblInstallationID2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_InstallationID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblInstallationID2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstallationID2.Location = New System.Drawing.Point(3, 7)
        Me.lblInstallationID2.Name = "lblInstallationID2"
        Me.lblInstallationID2.Size = New System.Drawing.Size(93, 13)
        Me.lblInstallationID2.TabIndex = 5
        Me.lblInstallationID2.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_InstallationID
        '
        'btnRemove
        '
        Me.btnRemove.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_DeActivateApplication_Remove", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnRemove.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnRemove.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnRemove.Location = New System.Drawing.Point(6, 56)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(110, 30)
        Me.btnRemove.TabIndex = 11
        Me.btnRemove.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_DeActivateApplication_Remove
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'optDecline
        '
        Me.optDecline.AutoSize = True
        Me.optDecline.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_TryApplication_Decline", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optDecline.Location = New System.Drawing.Point(136, 284)
        Me.optDecline.Name = "optDecline"
        Me.optDecline.Size = New System.Drawing.Size(67, 17)
        Me.optDecline.TabIndex = 15
        Me.optDecline.TabStop = True
        Me.optDecline.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_TryApplication_Decline
        Me.optDecline.UseVisualStyleBackColor = True
        '
        'optAccept
        '
        Me.optAccept.AutoSize = True
        Me.optAccept.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_TryApplication_Accept", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optAccept.Location = New System.Drawing.Point(266, 284)
        Me.optAccept.Name = "optAccept"
        Me.optAccept.Size = New System.Drawing.Size(63, 17)
        Me.optAccept.TabIndex = 14
        Me.optAccept.TabStop = True
        Me.optAccept.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_TryApplication_Accept
        Me.optAccept.UseVisualStyleBackColor = True
        '
        'lblTermsAndConditions
        '
        Me.lblTermsAndConditions.AutoSize = True
        Me.lblTermsAndConditions.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_TryApplication_TermsAndConditions", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblTermsAndConditions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermsAndConditions.Location = New System.Drawing.Point(9, 137)
        Me.lblTermsAndConditions.Name = "lblTermsAndConditions"
        Me.lblTermsAndConditions.Size = New System.Drawing.Size(133, 13)
        Me.lblTermsAndConditions.TabIndex = 12
        Me.lblTermsAndConditions.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_TryApplication_TermsAndConditions
        '
        'lblTryApplicationText
        '
        Me.lblTryApplicationText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_TryApplication_Info", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblTryApplicationText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTryApplicationText.Location = New System.Drawing.Point(3, 5)
        Me.lblTryApplicationText.Name = "lblTryApplicationText"
        Me.lblTryApplicationText.Size = New System.Drawing.Size(479, 116)
        Me.lblTryApplicationText.TabIndex = 8
        Me.lblTryApplicationText.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_TryApplication_Info
        '
        'btnPaste_DeactivateLN
        '
        Me.btnPaste_DeactivateLN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Paste", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPaste_DeactivateLN.Image = CType(resources.GetObject("btnPaste_DeactivateLN.Image"), System.Drawing.Image)
        Me.btnPaste_DeactivateLN.Location = New System.Drawing.Point(390, 43)
        Me.btnPaste_DeactivateLN.Name = "btnPaste_DeactivateLN"
        Me.btnPaste_DeactivateLN.Size = New System.Drawing.Size(33, 26)
        Me.btnPaste_DeactivateLN.TabIndex = 48
        Me.btnPaste_DeactivateLN.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Paste
        Me.btnPaste_DeactivateLN.UseVisualStyleBackColor = True
        '
        'lblDeactivateLN
        '
        Me.lblDeactivateLN.AutoSize = True
        Me.lblDeactivateLN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_LicenseNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblDeactivateLN.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeactivateLN.Location = New System.Drawing.Point(22, 50)
        Me.lblDeactivateLN.Name = "lblDeactivateLN"
        Me.lblDeactivateLN.Size = New System.Drawing.Size(112, 14)
        Me.lblDeactivateLN.TabIndex = 18
        Me.lblDeactivateLN.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_LicenseNumber
        '
        'optDeactivateNo
        '
        Me.optDeactivateNo.AutoSize = True
        Me.optDeactivateNo.Checked = True
        Me.optDeactivateNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_DeActivateApplication_No", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optDeactivateNo.Location = New System.Drawing.Point(144, 296)
        Me.optDeactivateNo.Name = "optDeactivateNo"
        Me.optDeactivateNo.Size = New System.Drawing.Size(42, 17)
        Me.optDeactivateNo.TabIndex = 17
        Me.optDeactivateNo.TabStop = True
        Me.optDeactivateNo.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_DeActivateApplication_No
        Me.optDeactivateNo.UseVisualStyleBackColor = True
        '
        'optDeactivateYes
        '
        Me.optDeactivateYes.AutoSize = True
        Me.optDeactivateYes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_DeActivateApplication_Yes", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.optDeactivateYes.Location = New System.Drawing.Point(286, 296)
        Me.optDeactivateYes.Name = "optDeactivateYes"
        Me.optDeactivateYes.Size = New System.Drawing.Size(47, 17)
        Me.optDeactivateYes.TabIndex = 16
        Me.optDeactivateYes.TabStop = True
        Me.optDeactivateYes.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_DeActivateApplication_Yes
        Me.optDeactivateYes.UseVisualStyleBackColor = True
        '
        'lblDeactivateApplication
        '
        Me.lblDeactivateApplication.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_DeActivateApplication_Info", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblDeactivateApplication.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeactivateApplication.Location = New System.Drawing.Point(6, 8)
        Me.lblDeactivateApplication.Name = "lblDeactivateApplication"
        Me.lblDeactivateApplication.Size = New System.Drawing.Size(466, 43)
        Me.lblDeactivateApplication.TabIndex = 9
        Me.lblDeactivateApplication.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_DeActivateApplication_Info
        '
        'btnBack
        '
        Me.btnBack.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelBottom_Back", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnBack.Location = New System.Drawing.Point(91, 14)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 30)
        Me.btnBack.TabIndex = 21
        Me.btnBack.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelBottom_Back
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnStartTrial
        '
        Me.btnStartTrial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelBottom_StartTrial", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnStartTrial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartTrial.Location = New System.Drawing.Point(192, 14)
        Me.btnStartTrial.Name = "btnStartTrial"
        Me.btnStartTrial.Size = New System.Drawing.Size(110, 30)
        Me.btnStartTrial.TabIndex = 20
        Me.btnStartTrial.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelBottom_StartTrial
        Me.btnStartTrial.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelBottom_Help", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnHelp.Location = New System.Drawing.Point(5, 14)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 30)
        Me.btnHelp.TabIndex = 19
        Me.btnHelp.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelBottom_Help
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelBottom_Cancel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(394, 14)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 30)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelBottom_Cancel
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnContinue
        '
        Me.btnContinue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelBottom_Continue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnContinue.Location = New System.Drawing.Point(308, 14)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(80, 30)
        Me.btnContinue.TabIndex = 17
        Me.btnContinue.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelBottom_Continue
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'lblActivationRequiredText
        '
        Me.lblActivationRequiredText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivationRequired_Info", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblActivationRequiredText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivationRequiredText.Location = New System.Drawing.Point(3, 8)
        Me.lblActivationRequiredText.Name = "lblActivationRequiredText"
        Me.lblActivationRequiredText.Size = New System.Drawing.Size(467, 78)
        Me.lblActivationRequiredText.TabIndex = 9
        Me.lblActivationRequiredText.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivationRequired_Info
        '
        'lblNotRegistered
        '
        Me.lblNotRegistered.AutoSize = True
        Me.lblNotRegistered.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_NotRegistered", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblNotRegistered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotRegistered.Location = New System.Drawing.Point(6, 16)
        Me.lblNotRegistered.Name = "lblNotRegistered"
        Me.lblNotRegistered.Size = New System.Drawing.Size(140, 18)
        Me.lblNotRegistered.TabIndex = 4
        Me.lblNotRegistered.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_NotRegistered
        '
        'btnRegisterNow
        '
        Me.btnRegisterNow.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_RegisterNow", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnRegisterNow.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegisterNow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnRegisterNow.Location = New System.Drawing.Point(155, 92)
        Me.btnRegisterNow.Name = "btnRegisterNow"
        Me.btnRegisterNow.Size = New System.Drawing.Size(110, 30)
        Me.btnRegisterNow.TabIndex = 3
        Me.btnRegisterNow.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_RegisterNow
        Me.btnRegisterNow.UseVisualStyleBackColor = True
        '
        'lblEnterRegistration
        '
        Me.lblEnterRegistration.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_EnterRegistration", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblEnterRegistration.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterRegistration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterRegistration.Location = New System.Drawing.Point(6, 44)
        Me.lblEnterRegistration.Name = "lblEnterRegistration"
        Me.lblEnterRegistration.Size = New System.Drawing.Size(445, 42)
        Me.lblEnterRegistration.TabIndex = 0
        Me.lblEnterRegistration.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_EnterRegistration
        '
        'lblRegisteredPassword
        '
        Me.lblRegisteredPassword.AutoSize = True
        Me.lblRegisteredPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_Password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblRegisteredPassword.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredPassword.Location = New System.Drawing.Point(6, 116)
        Me.lblRegisteredPassword.Name = "lblRegisteredPassword"
        Me.lblRegisteredPassword.Size = New System.Drawing.Size(74, 14)
        Me.lblRegisteredPassword.TabIndex = 20
        Me.lblRegisteredPassword.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_Password
        '
        'lblRegisteredUsername
        '
        Me.lblRegisteredUsername.AutoSize = True
        Me.lblRegisteredUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_Username", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblRegisteredUsername.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredUsername.Location = New System.Drawing.Point(6, 91)
        Me.lblRegisteredUsername.Name = "lblRegisteredUsername"
        Me.lblRegisteredUsername.Size = New System.Drawing.Size(76, 14)
        Me.lblRegisteredUsername.TabIndex = 19
        Me.lblRegisteredUsername.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_Username
        '
        'lblAlreadyRegistered
        '
        Me.lblAlreadyRegistered.AutoSize = True
        Me.lblAlreadyRegistered.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_AlreadyRegistered", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblAlreadyRegistered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlreadyRegistered.Location = New System.Drawing.Point(6, 16)
        Me.lblAlreadyRegistered.Name = "lblAlreadyRegistered"
        Me.lblAlreadyRegistered.Size = New System.Drawing.Size(172, 18)
        Me.lblAlreadyRegistered.TabIndex = 4
        Me.lblAlreadyRegistered.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_AlreadyRegistered
        '
        'btnAlreadyRegistered
        '
        Me.btnAlreadyRegistered.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_Register", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAlreadyRegistered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlreadyRegistered.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnAlreadyRegistered.Location = New System.Drawing.Point(300, 100)
        Me.btnAlreadyRegistered.Name = "btnAlreadyRegistered"
        Me.btnAlreadyRegistered.Size = New System.Drawing.Size(110, 30)
        Me.btnAlreadyRegistered.TabIndex = 3
        Me.btnAlreadyRegistered.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_Register
        Me.btnAlreadyRegistered.UseVisualStyleBackColor = True
        '
        'lblEnterUsername
        '
        Me.lblEnterUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Registration_EnterUsernamePassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblEnterUsername.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblEnterUsername.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnterUsername.Location = New System.Drawing.Point(5, 44)
        Me.lblEnterUsername.Name = "lblEnterUsername"
        Me.lblEnterUsername.Size = New System.Drawing.Size(445, 42)
        Me.lblEnterUsername.TabIndex = 0
        Me.lblEnterUsername.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Registration_EnterUsernamePassword
        '
        'lnklblWebActivate
        '
        Me.lnklblWebActivate.AutoSize = True
        Me.lnklblWebActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_WebActivate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lnklblWebActivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblWebActivate.LinkColor = System.Drawing.Color.Black
        Me.lnklblWebActivate.Location = New System.Drawing.Point(23, 196)
        Me.lnklblWebActivate.Name = "lnklblWebActivate"
        Me.lnklblWebActivate.Size = New System.Drawing.Size(267, 16)
        Me.lnklblWebActivate.TabIndex = 12
        Me.lnklblWebActivate.TabStop = True
        Me.lnklblWebActivate.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_WebActivate
        '
        'lnklblManualActiviate
        '
        Me.lnklblManualActiviate.AutoSize = True
        Me.lnklblManualActiviate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_ManualActivate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lnklblManualActiviate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblManualActiviate.LinkColor = System.Drawing.Color.Black
        Me.lnklblManualActiviate.Location = New System.Drawing.Point(23, 180)
        Me.lnklblManualActiviate.Name = "lnklblManualActiviate"
        Me.lnklblManualActiviate.Size = New System.Drawing.Size(303, 16)
        Me.lnklblManualActiviate.TabIndex = 11
        Me.lnklblManualActiviate.TabStop = True
        Me.lnklblManualActiviate.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_ManualActivate
        '
        'btnPaste2
        '
        Me.btnPaste2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Paste", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPaste2.Image = CType(resources.GetObject("btnPaste2.Image"), System.Drawing.Image)
        Me.btnPaste2.Location = New System.Drawing.Point(410, 5)
        Me.btnPaste2.Name = "btnPaste2"
        Me.btnPaste2.Size = New System.Drawing.Size(33, 26)
        Me.btnPaste2.TabIndex = 50
        Me.btnPaste2.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Paste
        Me.btnPaste2.UseVisualStyleBackColor = True
        '
        'lblUnlockCode
        '
        Me.lblUnlockCode.AutoSize = True
        Me.lblUnlockCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_UnlockCode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblUnlockCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnlockCode.Location = New System.Drawing.Point(6, 14)
        Me.lblUnlockCode.Name = "lblUnlockCode"
        Me.lblUnlockCode.Size = New System.Drawing.Size(84, 13)
        Me.lblUnlockCode.TabIndex = 8
        Me.lblUnlockCode.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_UnlockCode
        '
        'lblInstallationID
        '
        Me.lblInstallationID.AutoSize = True
        Me.lblInstallationID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_InstallationID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblInstallationID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstallationID.Location = New System.Drawing.Point(6, 42)
        Me.lblInstallationID.Name = "lblInstallationID"
        Me.lblInstallationID.Size = New System.Drawing.Size(93, 13)
        Me.lblInstallationID.TabIndex = 5
        Me.lblInstallationID.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_InstallationID
        '
        'btnActivate
        '
        Me.btnActivate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_ActivateApplication_Activate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnActivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnActivate.Location = New System.Drawing.Point(6, 53)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(110, 30)
        Me.btnActivate.TabIndex = 3
        Me.btnActivate.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_ActivateApplication_Activate
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'btnPaste
        '
        Me.btnPaste.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_Paste", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.Location = New System.Drawing.Point(418, 53)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(33, 26)
        Me.btnPaste.TabIndex = 2
        Me.btnPaste.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_Paste
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'lnklblAbout
        '
        Me.lnklblAbout.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelMain_About", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lnklblAbout.Location = New System.Drawing.Point(7, 271)
        Me.lnklblAbout.Name = "lnklblAbout"
        Me.lnklblAbout.Size = New System.Drawing.Size(132, 26)
        Me.lnklblAbout.TabIndex = 9
        Me.lnklblAbout.TabStop = True
        Me.lnklblAbout.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelMain_About
        '
        'picVendorLogo
        '
        Me.picVendorLogo.Location = New System.Drawing.Point(7, 20)
        Me.picVendorLogo.Name = "picVendorLogo"
        Me.picVendorLogo.Size = New System.Drawing.Size(125, 125)
        Me.picVendorLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picVendorLogo.TabIndex = 10
        Me.picVendorLogo.TabStop = False
        '
        'lnklblSupportEmailText
        '
        Me.lnklblSupportEmailText.AutoSize = True
        Me.lnklblSupportEmailText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelLeft_EmailSupport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lnklblSupportEmailText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblSupportEmailText.LinkColor = System.Drawing.Color.Black
        Me.lnklblSupportEmailText.Location = New System.Drawing.Point(6, 175)
        Me.lnklblSupportEmailText.Name = "lnklblSupportEmailText"
        Me.lnklblSupportEmailText.Size = New System.Drawing.Size(87, 13)
        Me.lnklblSupportEmailText.TabIndex = 8
        Me.lnklblSupportEmailText.TabStop = True
        Me.lnklblSupportEmailText.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelLeft_EmailSupport
        '
        'lnklblSupportWebText
        '
        Me.lnklblSupportWebText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelLeft_Website", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lnklblSupportWebText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblSupportWebText.LinkColor = System.Drawing.Color.Black
        Me.lnklblSupportWebText.Location = New System.Drawing.Point(6, 152)
        Me.lnklblSupportWebText.Name = "lnklblSupportWebText"
        Me.lnklblSupportWebText.Size = New System.Drawing.Size(87, 16)
        Me.lnklblSupportWebText.TabIndex = 7
        Me.lnklblSupportWebText.TabStop = True
        Me.lnklblSupportWebText.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelLeft_Website
        '
        'lblSupportPhoneText
        '
        Me.lblSupportPhoneText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Support_Phone", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblSupportPhoneText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupportPhoneText.Location = New System.Drawing.Point(6, 213)
        Me.lblSupportPhoneText.Name = "lblSupportPhoneText"
        Me.lblSupportPhoneText.Size = New System.Drawing.Size(117, 16)
        Me.lblSupportPhoneText.TabIndex = 1
        Me.lblSupportPhoneText.Text = Global.ControlActivation.My.MySettings.Default.Support_Phone
        '
        'lblSupportPhoneLiteral
        '
        Me.lblSupportPhoneLiteral.AutoSize = True
        Me.lblSupportPhoneLiteral.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.ControlActivation.My.MySettings.Default, "Text_PanelLeft_Telephone", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblSupportPhoneLiteral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupportPhoneLiteral.Location = New System.Drawing.Point(4, 196)
        Me.lblSupportPhoneLiteral.Name = "lblSupportPhoneLiteral"
        Me.lblSupportPhoneLiteral.Size = New System.Drawing.Size(71, 13)
        Me.lblSupportPhoneLiteral.TabIndex = 0
        Me.lblSupportPhoneLiteral.Text = Global.ControlActivation.My.MySettings.Default.Text_PanelLeft_Telephone
        '
        'ProductActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(907, 572)
        Me.Controls.Add(Me.pnlTrialApplication)
        Me.Controls.Add(Me.pnlExportCertificate)
        Me.Controls.Add(Me.pnlImportCertificate)
        Me.Controls.Add(Me.pnlManualDeactivation)
        Me.Controls.Add(Me.pnlTryApplication)
        Me.Controls.Add(Me.pnlDeactivateApplication)
        Me.Controls.Add(Me.PanelProgress)
        Me.Controls.Add(Me.pnlBuy)
        Me.Controls.Add(Me.pnlActivationRequired)
        Me.Controls.Add(Me.pnlSuccessfulActivation)
        Me.Controls.Add(Me.pnlActivateApplication)
        Me.Controls.Add(Me.pnlActivateAfterPurchase)
        Me.Controls.Add(Me.grpTop)
        Me.Controls.Add(Me.grpLeft)
        Me.Controls.Add(Me.grpBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.hlpControlActivation.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ProductActivation"
        Me.hlpControlActivation.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpBottom.ResumeLayout(False)
        CType(Me.picPoweredByLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLeft.ResumeLayout(False)
        Me.grpSupport.ResumeLayout(False)
        Me.grpSupport.PerformLayout()
        CType(Me.picTrustedLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTop.ResumeLayout(False)
        Me.pnlTrialApplication.ResumeLayout(False)
        Me.pnlTrialApplication.PerformLayout()
        Me.grpTrailPeriod.ResumeLayout(False)
        Me.pnlDeactivateApplication.ResumeLayout(False)
        Me.pnlDeactivateApplication.PerformLayout()
        Me.pnlTryApplication.ResumeLayout(False)
        Me.pnlTryApplication.PerformLayout()
        Me.pnlSuccessfulActivation.ResumeLayout(False)
        Me.pnlSuccessfulActivation.PerformLayout()
        Me.grpNotRegistered.ResumeLayout(False)
        Me.grpNotRegistered.PerformLayout()
        Me.grpAlreadyRegistered.ResumeLayout(False)
        Me.grpAlreadyRegistered.PerformLayout()
        CType(Me.PicActFailure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicActSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivateApplication.ResumeLayout(False)
        Me.pnlActivateApplication.PerformLayout()
        Me.grpLicense.ResumeLayout(False)
        Me.grpLicense.PerformLayout()
        Me.pnlInstallationID.ResumeLayout(False)
        Me.pnlInstallationID.PerformLayout()
        Me.pnlActivationRequired.ResumeLayout(False)
        Me.pnlActivationRequired.PerformLayout()
        CType(Me.erpRegistration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProgress.ResumeLayout(False)
        Me.PanelProgress.PerformLayout()
        CType(Me.SpinningLoader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlManualDeactivation.ResumeLayout(False)
        Me.grpRemove.ResumeLayout(False)
        Me.grpRemove.PerformLayout()
        Me.pnlInstallationID2.ResumeLayout(False)
        Me.pnlInstallationID2.PerformLayout()
        Me.pnlImportCertificate.ResumeLayout(False)
        Me.pnlImportCertificate.PerformLayout()
        Me.grpImportCertificate.ResumeLayout(False)
        Me.grpImportCertificate.PerformLayout()
        Me.pnlInstallationID3.ResumeLayout(False)
        Me.pnlInstallationID3.PerformLayout()
        Me.pnlExportCertificate.ResumeLayout(False)
        Me.pnlExportCertificate.PerformLayout()
        Me.grpExportCertificate.ResumeLayout(False)
        Me.grpExportCertificate.PerformLayout()
        Me.pnlBuy.ResumeLayout(False)
        Me.pnlBuy.PerformLayout()
        Me.pnlActivateAfterPurchase.ResumeLayout(False)
        Me.pnlActivateAfterPurchase.PerformLayout()
        CType(Me.iconAAPDone4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconAAPDone3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconAAPDone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconAAPDone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVendorLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
