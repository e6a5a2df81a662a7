'------------------------------------------------------------------------------
' My.Settings of ControlActivation: every setting the program reads, with the values app.config
' (ControlActivation.exe.config) holds. The store values (FASTSPRING_*) are user settings, as
' FillBundleDatas reads them from the userSettings of an installed ControlActivation.exe.config.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Example Application")> _
        Public ReadOnly Property Application_Name() As String
            Get
                Return CType(Me("Application_Name"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ExampleApplication.exe")> _
        Public ReadOnly Property Application_Exe() As String
            Get
                Return CType(Me("Application_Exe"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public ReadOnly Property Application_Parameter() As String
            Get
                Return CType(Me("Application_Parameter"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("logo.png")> _
        Public ReadOnly Property Application_Icon() As String
            Get
                Return CType(Me("Application_Icon"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("After")> _
        Public ReadOnly Property Application_Force_Registration() As String
            Get
                Return CType(Me("Application_Force_Registration"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.example.com/buy")> _
        Public ReadOnly Property Application_Purchase_URL() As String
            Get
                Return CType(Me("Application_Purchase_URL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.example.com/register")> _
        Public ReadOnly Property Application_Register_URL() As String
            Get
                Return CType(Me("Application_Register_URL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.example.com")> _
        Public ReadOnly Property Application_Website_URL() As String
            Get
                Return CType(Me("Application_Website_URL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The trial version may be used to evaluate the application during the trial period only. When the trial period is over, the application can only be used after it has been activated with a purchased license.")> _
        Public ReadOnly Property Application_TermsAndConditions() As String
            Get
                Return CType(Me("Application_TermsAndConditions"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public ReadOnly Property Trial_Period_Days() As Integer
            Get
                Return CType(Me("Trial_Period_Days"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Do you want to deactivate this license?")> _
        Public ReadOnly Property Deactivate_Ask() As String
            Get
                Return CType(Me("Deactivate_Ask"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("support@example.com")> _
        Public ReadOnly Property Support_Email() As String
            Get
                Return CType(Me("Support_Email"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("+1 555 0100")> _
        Public ReadOnly Property Support_Phone() As String
            Get
                Return CType(Me("Support_Phone"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.example.com/support")> _
        Public ReadOnly Property Support_URL() As String
            Get
                Return CType(Me("Support_URL"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("examplestore")> _
        Public Property FASTSPRING_STORE() As String
            Get
                Return CType(Me("FASTSPRING_STORE"), String)
            End Get
            Set
                Me("FASTSPRING_STORE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("example-application")> _
        Public Property FASTSRPING_PRODUCT_ID() As String
            Get
                Return CType(Me("FASTSRPING_PRODUCT_ID"), String)
            End Get
            Set
                Me("FASTSRPING_PRODUCT_ID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Example Application")> _
        Public Property FASTSPRING_PRODUCT_VERBOSE() As String
            Get
                Return CType(Me("FASTSPRING_PRODUCT_VERBOSE"), String)
            End Get
            Set
                Me("FASTSPRING_PRODUCT_VERBOSE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("example-application")> _
        Public Property FASTSPRING_PRODUCT_TEMPLATE() As String
            Get
                Return CType(Me("FASTSPRING_PRODUCT_TEMPLATE"), String)
            End Get
            Set
                Me("FASTSPRING_PRODUCT_TEMPLATE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Special offer for trial users")> _
        Public Property FASTSPRING_COUPON_OFFER() As String
            Get
                Return CType(Me("FASTSPRING_COUPON_OFFER"), String)
            End Get
            Set
                Me("FASTSPRING_COUPON_OFFER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Buy now during your trial and get a discount on your license.")> _
        Public Property FASTSPRING_COUPON_OFFER_DETAILS() As String
            Get
                Return CType(Me("FASTSPRING_COUPON_OFFER_DETAILS"), String)
            End Get
            Set
                Me("FASTSPRING_COUPON_OFFER_DETAILS") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property Flag_PanelMain_ActivateApplication_Show_Option1() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_ActivateApplication_Show_Option1"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property Flag_PanelMain_ActivateApplication_Show_Option2() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_ActivateApplication_Show_Option2"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property Flag_PanelMain_DeActivateApplication_Show_Option1() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_DeActivateApplication_Show_Option1"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property Flag_PanelMain_DeActivateApplication_Show_Option2() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_DeActivateApplication_Show_Option2"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property CA_Show_Buy() As Boolean
            Get
                Return CType(Me("CA_Show_Buy"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property CA_Show_Try() As Boolean
            Get
                Return CType(Me("CA_Show_Try"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Product Activation")> _
        Public ReadOnly Property CA_Information() As String
            Get
                Return CType(Me("CA_Information"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("en")> _
        Public ReadOnly Property CA_Language() As String
            Get
                Return CType(Me("CA_Language"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ControlActivation.html")> _
        Public ReadOnly Property CA_Help_Filename() As String
            Get
                Return CType(Me("CA_Help_Filename"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Your evaluation period has expired")> _
        Public ReadOnly Property CA_Eval_Expired() As String
            Get
                Return CType(Me("CA_Eval_Expired"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Your lease period has expired")> _
        Public ReadOnly Property CA_Lease_Expired() As String
            Get
                Return CType(Me("CA_Lease_Expired"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing library filechck.dll could not be found.")> _
        Public ReadOnly Property CA_FILECHCK_MISSING() As String
            Get
                Return CType(Me("CA_FILECHCK_MISSING"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A license number contains digits only.")> _
        Public ReadOnly Property CA_License_Only_Numbers() As String
            Get
                Return CType(Me("CA_License_Only_Numbers"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The code you entered does not have the right number of characters.")> _
        Public ReadOnly Property CA_License_Not_Enough_Digits() As String
            Get
                Return CType(Me("CA_License_Not_Enough_Digits"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("An unlock code contains digits only.")> _
        Public ReadOnly Property CA_UnlockCode_Only_Numbers() As String
            Get
                Return CType(Me("CA_UnlockCode_Only_Numbers"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("An unlock code has 5, 10, 15 or 16 digits.")> _
        Public ReadOnly Property CA_UnlockCode_Not_Enough_Digits() As String
            Get
                Return CType(Me("CA_UnlockCode_Not_Enough_Digits"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter the 15 or 18 digit license number to deactivate.")> _
        Public ReadOnly Property CA_Cannot_Retrieve_Deactiavate() As String
            Get
                Return CType(Me("CA_Cannot_Retrieve_Deactiavate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Please fill in the form below to register your license. Mandatory fields must be filled in.")> _
        Public ReadOnly Property CA_Registration_Header_Text() As String
            Get
                Return CType(Me("CA_Registration_Header_Text"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("40")> _
        Public ReadOnly Property CA_Registration_Header_Height() As Integer
            Get
                Return CType(Me("CA_Registration_Header_Height"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This field must be filled in.")> _
        Public ReadOnly Property CA_Registration_Mandatory_Text() As String
            Get
                Return CType(Me("CA_Registration_Mandatory_Text"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Please select a value.")> _
        Public ReadOnly Property CA_Registration_Mandatory_Select() As String
            Get
                Return CType(Me("CA_Registration_Mandatory_Select"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The passwords do not match.")> _
        Public ReadOnly Property CA_Registration_Password_Mismatch() As String
            Get
                Return CType(Me("CA_Registration_Password_Mismatch"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This user name is already taken.")> _
        Public ReadOnly Property CA_Registration_Username_NotUnique() As String
            Get
                Return CType(Me("CA_Registration_Username_NotUnique"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No license is installed.")> _
        Public ReadOnly Property CA_Status_No_License() As String
            Get
                Return CType(Me("CA_Status_No_License"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activated with an unlimited license.")> _
        Public ReadOnly Property CA_Status_Unlimited_License() As String
            Get
                Return CType(Me("CA_Status_Unlimited_License"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activated with a lease for a limited period.")> _
        Public ReadOnly Property CA_Status_Product_Leased() As String
            Get
                Return CType(Me("CA_Status_Product_Leased"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activated for a limited number of uses.")> _
        Public ReadOnly Property CA_Status_Product_Limited_Uses() As String
            Get
                Return CType(Me("CA_Status_Product_Limited_Uses"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Evaluation mode.")> _
        Public ReadOnly Property CA_Status_Evaluation_Mode() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Mode"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activated with a network license.")> _
        Public ReadOnly Property CA_Status_Server_License() As String
            Get
                Return CType(Me("CA_Status_Server_License"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The evaluation has expired.")> _
        Public ReadOnly Property CA_Status_Evaluation_Expired() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Expired"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The lease has expired.")> _
        Public ReadOnly Property CA_Status_Lease_Expired() As String
            Get
                Return CType(Me("CA_Status_Lease_Expired"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Licensed, but no uses are left.")> _
        Public ReadOnly Property CA_Status_Licensed_No_Uses_Left() As String
            Get
                Return CType(Me("CA_Status_Licensed_No_Uses_Left"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Leased for a limited number of uses.")> _
        Public ReadOnly Property CA_Status_Leased_Limited_Uses() As String
            Get
                Return CType(Me("CA_Status_Leased_Limited_Uses"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license was returned to the server.")> _
        Public ReadOnly Property CA_Status_License_Returned() As String
            Get
                Return CType(Me("CA_Status_License_Returned"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The evaluation time has expired.")> _
        Public ReadOnly Property CA_Status_Evaluation_Minutes() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Minutes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license was removed from this computer.")> _
        Public ReadOnly Property CA_Status_License_Removed() As String
            Get
                Return CType(Me("CA_Status_License_Removed"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license status cannot be determined.")> _
        Public ReadOnly Property CA_Status_Indeterminate() As String
            Get
                Return CType(Me("CA_Status_Indeterminate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A required parameter is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_1() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A parameter is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_2() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The unlock code is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_3() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_3"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The product is not authorized.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_4() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_4"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The demo period has expired.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_5() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_5"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The evaluation uses have run out.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_6() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_6"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The lease has expired.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_7() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_7"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("All uses have been used up.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_8() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_8"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The drive could not be opened.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_9() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_9"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No hard drive was found.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_10() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_10"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing service could not be installed.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_11() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_11"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing service failed.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_12() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_12"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The hard drive could not be read.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_13() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_13"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The hard drive could not be written.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_14() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_14"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("There is no room for a new entry.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_15() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_15"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license entry could not be found.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_16() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_16"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The Internet library is not present.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_17() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_17"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The Internet library could not be loaded.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_18() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_18"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The unlock code could not be obtained.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_19() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_19"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license number is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_20() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_20"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The installation ID is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_21() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_21"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license number is wrong for this product.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_22() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_22"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license number has already been used.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_23() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_23"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The activation web site could not be reached.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_24() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_24"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The number of concurrent users has been exceeded.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_25() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_25"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The media could not be read.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_26() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_26"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The media could not be written.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_27() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_27"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The media data is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_28() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_28"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A license is already installed.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_29() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_29"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The activation could not be completed. Please check your Internet connection or contact support.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_30() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_30"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This function cannot be called now.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_31() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_31"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license has already been returned.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_32() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_32"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing library has not been customized.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_33() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_33"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license condition is not defined.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_34() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_34"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The amount to subtract is greater than the uses left.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_35() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_35"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The date on this computer has been changed.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_36() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_36"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No drive is present.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_37() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_37"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing library is not initialized.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_38() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_38"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_39() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_39"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_40() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_40"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_41() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_41"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_53() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_53"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is out of date.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_54() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_54"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The written data could not be verified.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_55() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_55"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The write could not be verified.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_56() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_56"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This function is not available in this version of the licensing library.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_59() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_59"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing service is missing.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_63() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_63"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The disk specifications could not be read.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_64() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_64"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The licensing service is out of date.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_65() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_65"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No connection to the Internet could be made.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_68() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_68"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license number is not authorized.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_69() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_69"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The removal code could not be obtained.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_70() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_70"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The product cannot be activated in a virtual machine.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_71() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_71"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The product cannot be activated in a virtual PC.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_72() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_72"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Customer registration is required.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_73() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_73"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("There is a problem with the Internet connection.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_74() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_74"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The activation web site could not be reached.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_75() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_75"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A network error occurred.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_76() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_76"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A network error occurred.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_77() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_77"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The data could not be sent.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_78() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_78"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The data could not be received.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_79() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_79"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license could not be read.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_80() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_80"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license could not be written.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_81() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_81"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The media was initialized on drive A.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_82() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_82"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No internal hard drive was found.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_83() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_83"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license belongs to a different computer.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_84() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_84"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing system file is out of date.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_85() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_85"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license table is damaged.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_86() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_86"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This version of Windows is not supported.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_87() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_87"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The demo time has expired.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_88() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_88"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The time on this computer has been changed.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_89() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_89"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The data returned by the server is not valid.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_98() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_98"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The date on this computer has been set back.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_99() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_99"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("An Internet connection is required.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_100() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_100"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license has been activated on a different computer.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_101() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_101"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("An unlock key is not allowed for this license.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_102() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_102"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This license cannot be moved.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_103() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_103"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The drive cannot be read reliably.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_107() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_107"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("You do not have sufficient permissions.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_108() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_108"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A memory error occurred.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_109() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_109"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The trial could not be registered.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_110() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_110"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A licensing error occurred.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_111() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_111"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The registration could not be checked.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_112() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_112"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("A transmission error occurred.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_113() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_113"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license table has been altered.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_114() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_114"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license table has been altered.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_115() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_115"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license table has been altered.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_116() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_116"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license must be activated again.")> _
        Public ReadOnly Property CA_CPROT_ERROR_RETURN_CODE_117() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_117"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The application could not be started.")> _
        Public ReadOnly Property Text_Application_Not_Present() As String
            Get
                Return CType(Me("Text_Application_Not_Present"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No e-mail program is set up on this computer.")> _
        Public ReadOnly Property Text_Email_Client_Not_Present() As String
            Get
                Return CType(Me("Text_Email_Client_Not_Present"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The web page could not be opened. Please check your Internet connection.")> _
        Public ReadOnly Property Text_Internet_Connection_Not_Present() As String
            Get
                Return CType(Me("Text_Internet_Connection_Not_Present"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This license must be registered before it can be activated.")> _
        Public ReadOnly Property Text_Registration_Required() As String
            Get
                Return CType(Me("Text_Registration_Required"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Do you want to register your license now?")> _
        Public ReadOnly Property Text_Registration_option() As String
            Get
                Return CType(Me("Text_Registration_option"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Cancel")> _
        Public ReadOnly Property Text_Buy_Cancel() As String
            Get
                Return CType(Me("Text_Buy_Cancel"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Reload")> _
        Public ReadOnly Property Text_Buy_Reload() As String
            Get
                Return CType(Me("Text_Buy_Reload"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Open in browser")> _
        Public ReadOnly Property Text_Buy_OpenInBrowser() As String
            Get
                Return CType(Me("Text_Buy_OpenInBrowser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Trial")> _
        Public ReadOnly Property Text_TrialLeft() As String
            Get
                Return CType(Me("Text_TrialLeft"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Lease")> _
        Public ReadOnly Property Text_LeaseLeft() As String
            Get
                Return CType(Me("Text_LeaseLeft"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] period: [PeriodLength] day left")> _
        Public ReadOnly Property Text_TrialLeft1() As String
            Get
                Return CType(Me("Text_TrialLeft1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] period: [PeriodLength] days left")> _
        Public ReadOnly Property Text_TrialLeft2() As String
            Get
                Return CType(Me("Text_TrialLeft2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] period: [PeriodLength] use left")> _
        Public ReadOnly Property Text_TrialLeft3() As String
            Get
                Return CType(Me("Text_TrialLeft3"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] period: [PeriodLength] uses left")> _
        Public ReadOnly Property Text_TrialLeft4() As String
            Get
                Return CType(Me("Text_TrialLeft4"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activation required")> _
        Public ReadOnly Property Text_Title_ActivationRequired() As String
            Get
                Return CType(Me("Text_Title_ActivationRequired"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate")> _
        Public ReadOnly Property Text_Title_ActivateApplication() As String
            Get
                Return CType(Me("Text_Title_ActivateApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activation successful")> _
        Public ReadOnly Property Text_Title_SuccessfulActivation() As String
            Get
                Return CType(Me("Text_Title_SuccessfulActivation"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activation not successful")> _
        Public ReadOnly Property Text_Title_UnSuccessfulActivation() As String
            Get
                Return CType(Me("Text_Title_UnSuccessfulActivation"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Register your license")> _
        Public ReadOnly Property Text_Title_RegisterApplication() As String
            Get
                Return CType(Me("Text_Title_RegisterApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Try")> _
        Public ReadOnly Property Text_Title_TryApplication() As String
            Get
                Return CType(Me("Text_Title_TryApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("[TrialType] version of")> _
        Public ReadOnly Property Text_Title_TrialApplication() As String
            Get
                Return CType(Me("Text_Title_TrialApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deactivate")> _
        Public ReadOnly Property Text_Title_DeActivateApplication() As String
            Get
                Return CType(Me("Text_Title_DeActivateApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Unlock")> _
        Public ReadOnly Property Text_Title_UnlockApplication() As String
            Get
                Return CType(Me("Text_Title_UnlockApplication"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Import a license certificate")> _
        Public ReadOnly Property Text_Title_ImportCertificate() As String
            Get
                Return CType(Me("Text_Title_ImportCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Export a removal certificate")> _
        Public ReadOnly Property Text_Title_ExportCertificate() As String
            Get
                Return CType(Me("Text_Title_ExportCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("< Back")> _
        Public ReadOnly Property Text_PanelBottom_Back() As String
            Get
                Return CType(Me("Text_PanelBottom_Back"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Cancel")> _
        Public ReadOnly Property Text_PanelBottom_Cancel() As String
            Get
                Return CType(Me("Text_PanelBottom_Cancel"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Continue >")> _
        Public ReadOnly Property Text_PanelBottom_Continue() As String
            Get
                Return CType(Me("Text_PanelBottom_Continue"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Exit")> _
        Public ReadOnly Property Text_PanelBottom_Exit() As String
            Get
                Return CType(Me("Text_PanelBottom_Exit"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Help")> _
        Public ReadOnly Property Text_PanelBottom_Help() As String
            Get
                Return CType(Me("Text_PanelBottom_Help"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Start trial")> _
        Public ReadOnly Property Text_PanelBottom_StartTrial() As String
            Get
                Return CType(Me("Text_PanelBottom_StartTrial"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("E-mail support")> _
        Public ReadOnly Property Text_PanelLeft_EmailSupport() As String
            Get
                Return CType(Me("Text_PanelLeft_EmailSupport"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Telephone:")> _
        Public ReadOnly Property Text_PanelLeft_Telephone() As String
            Get
                Return CType(Me("Text_PanelLeft_Telephone"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Support website")> _
        Public ReadOnly Property Text_PanelLeft_Website() As String
            Get
                Return CType(Me("Text_PanelLeft_Website"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("About")> _
        Public ReadOnly Property Text_PanelMain_About() As String
            Get
                Return CType(Me("Text_PanelMain_About"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Paste")> _
        Public ReadOnly Property Text_PanelMain_Paste() As String
            Get
                Return CType(Me("Text_PanelMain_Paste"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("This product must be activated before it can be used. Choose what you want to do and click Continue.")> _
        Public ReadOnly Property Text_PanelMain_ActivationRequired_Info() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Info"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate")> _
        Public ReadOnly Property Text_PanelMain_ActivationRequired_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Activate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Try")> _
        Public ReadOnly Property Text_PanelMain_ActivationRequired_Try() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Try"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Buy")> _
        Public ReadOnly Property Text_PanelMain_ActivationRequired_Buy() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Buy"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Activate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Buy")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Buy() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Buy"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deactivate")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Deactivate() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Deactivate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Continue the [PeriodType] of [Application] ([PeriodLength] day left)")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Try1() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Continue the [PeriodType] of [Application] ([PeriodLength] days left)")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Try2() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Continue the [PeriodType] of [Application] ([PeriodLength] use left)")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Try3() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try3"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Continue the [PeriodType] of [Application] ([PeriodLength] uses left)")> _
        Public ReadOnly Property Text_PanelMain_TrialActivate_Try4() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try4"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_Activate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter your license number:")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_EnterLicenseCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_EnterLicenseCode"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter your license number and the unlock code:")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_EnterUnlockCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_EnterUnlockCode"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Import a license certificate")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_ImportCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ImportCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Installation ID:")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_InstallationID() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_InstallationID"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("License number:")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_LicenseNumber() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_LicenseNumber"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate by phone or e-mail")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_ManualActivate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ManualActivate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("I have an unlock code")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_ManualUnlock() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ManualUnlock"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Activate on the web site")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_WebActivate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_WebActivate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Unlock code:")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_UnlockCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_UnlockCode"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter the license number you received with your purchase and click Activate. Online activation needs an Internet connection.")> _
        Public ReadOnly Property Text_PanelMain_ActivateApplication_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_Notes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Do you want to deactivate the license on this computer?")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_Info() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Info"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Yes")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_Yes() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Yes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("No")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_No() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_No"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Remove")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_Remove() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Remove"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deactivate by phone or e-mail")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_ManualDeactivate() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_ManualDeactivate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The license has been deactivated.")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_Successful() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Successful"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deactivating returns the license to the server, so that it can be activated on another computer.")> _
        Public ReadOnly Property Text_PanelMain_DeActivateApplication_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Notes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Click Remove to remove the license from this computer. Then give the removal code and the installation ID to support to complete the deactivation.")> _
        Public ReadOnly Property Text_PanelMain_ManualDeActivation_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeActivation_Notes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Removal code:")> _
        Public ReadOnly Property Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Paste the license certificate:")> _
        Public ReadOnly Property Text_PanelMain_ImportCertificate_EnterActivationCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_EnterActivationCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Import")> _
        Public ReadOnly Property Text_PanelMain_ImportCertificate_Import() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_Import"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Get a license certificate on the web site")> _
        Public ReadOnly Property Text_PanelMain_ImportCertificate_WebActivateCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_WebActivateCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Give your license number and the installation ID to support or enter them on the web site to get a license certificate. Paste the certificate here and click Import.")> _
        Public ReadOnly Property Text_PanelMain_ImportCertificate_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_Notes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter the license number and click Export:")> _
        Public ReadOnly Property Text_PanelMain_ExportCertificate_EnterLicenseNumber() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_EnterLicenseNumber"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Export")> _
        Public ReadOnly Property Text_PanelMain_ExportCertificate_Export() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_Export"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deactivate on the web site")> _
        Public ReadOnly Property Text_PanelMain_ExportCertificate_WebDeactivateCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_WebDeactivateCertificate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Export removes the license from this computer and creates a removal certificate. Give the certificate to support or enter it on the web site to complete the deactivation.")> _
        Public ReadOnly Property Text_PanelMain_ExportCertificate_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_Notes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Not registered yet?")> _
        Public ReadOnly Property Text_PanelMain_Registration_NotRegistered() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_NotRegistered"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Register now")> _
        Public ReadOnly Property Text_PanelMain_Registration_RegisterNow() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_RegisterNow"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Create an account to register your license.")> _
        Public ReadOnly Property Text_PanelMain_Registration_EnterRegistration() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_EnterRegistration"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Already registered?")> _
        Public ReadOnly Property Text_PanelMain_Registration_AlreadyRegistered() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_AlreadyRegistered"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Enter your user name and password:")> _
        Public ReadOnly Property Text_PanelMain_Registration_EnterUsernamePassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_EnterUsernamePassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("User name:")> _
        Public ReadOnly Property Text_PanelMain_Registration_Username() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Username"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Password:")> _
        Public ReadOnly Property Text_PanelMain_Registration_Password() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Password"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Register")> _
        Public ReadOnly Property Text_PanelMain_Registration_Register() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Register"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Please enter your user name.")> _
        Public ReadOnly Property Text_PanelMain_Registration_InvalidUsername() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidUsername"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Please enter your password.")> _
        Public ReadOnly Property Text_PanelMain_Registration_InvalidPassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidPassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("The user name or the password is not valid.")> _
        Public ReadOnly Property Text_PanelMain_Registration_InvalidUsernameAndPassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidUsernameAndPassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Register online")> _
        Public ReadOnly Property Text_PanelMain_SuccessfulRegistration_RegisterOnline() As String
            Get
                Return CType(Me("Text_PanelMain_SuccessfulRegistration_RegisterOnline"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Please read the terms and conditions before you start the trial.")> _
        Public ReadOnly Property Text_PanelMain_TryApplication_Info() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Info"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Terms and conditions:")> _
        Public ReadOnly Property Text_PanelMain_TryApplication_TermsAndConditions() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_TermsAndConditions"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("I accept")> _
        Public ReadOnly Property Text_PanelMain_TryApplication_Accept() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Accept"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("I decline")> _
        Public ReadOnly Property Text_PanelMain_TryApplication_Decline() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Decline"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ControlActivation.My.MySettings
            Get
                Return Global.ControlActivation.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
