' Wraps a native licensing library, loaded at run time from a path given to the constructor,
' behind a class that turns the library's numeric return codes into status text and exceptions.
' Each native export has a private delegate and a thin wrapper that looks the export up by name on
' the shared module handle and calls it. A public method with an "n" prefix then calls that
' wrapper, turns a missing-library or other failure into a formatted message, and throws
' ApplicationException for error codes. Results such as license status, summary, period, expiry
' date, host name, computer ID and version string are kept in fields and exposed through
' properties. Helper methods format result lines, reformat codes, encrypt proxy credentials, and
' read or write the proxy and license text files beside the application.
Imports System.Runtime.InteropServices


Public Class clsProductActivation
    '----------------------------------------------------------------------------------'
    ' class supporting ControlActivation for Microsoft Windows
    '----------------------------------------------------------------------------------'
    '***********************************************************************************
    '   ControlProtect for Microsoft Windows returns one of the following
    '   values after each CLASS operation.
    '***********************************************************************************
    Public Const CPROT_OK As Short = 0
    ''' <summary>
    ''' These are the function results of the native calls: CPROT_OK above is zero and the negative
    ''' values are failures, which nErrorMessage turns into text from My.Settings. nAuditLicense is
    ''' the one caller that also treats any non-negative result, and -4, as a normal outcome instead
    ''' of an error.
    ''' </summary>
    Public Const CPROT_PRODUCT_AUTHORIZED As Short = 10000
    Public Const CPROT_MISSING_PARM As Short = -1
    Public Const CPROT_BAD_PARM As Short = -2
    Public Const CPROT_BAD_UNLOCK_CODE As Short = -3
    Public Const CPROT_PRODUCT_NOT_AUTHORIZED As Short = -4
    Public Const CPROT_DEMO_EXPIRED As Short = -5
    Public Const CPROT_EVAL_USES_EXPIRED As Short = -6
    Public Const CPROT_LEASE_EXPIRED As Short = -7
    Public Const CPROT_USES_EXHAUSED As Short = -8
    Public Const CPROT_OPEN_DRIVE_FAILURE As Short = -9
    Public Const CPROT_CANNOT_FIND_HARD_DRIVE As Short = -10
    Public Const CPROT_SERVICE_INSTALL_FAILED As Short = -11
    Public Const CPROT_SERVICE_FAILURE As Short = -12
    Public Const CPROT_HARDDRIVE_READ_FAILURE As Short = -13
    Public Const CPROT_HARDDRIVE_WRITE_FAILURE As Short = -14
    Public Const CPROT_NO_ROOM_FOR_ENTRY As Short = -15
    Public Const CPROT_FIND_ENTRY_FAILURE As Short = -16
    Public Const CPROT_INTERNET_DLL_NOT_PRESENT As Short = -17
    Public Const CPROT_CANNOT_LOAD_INTERNET_DLL As Short = -18
    Public Const CPROT_ERROR_GETTING_UNLOCKING_CODE As Short = -19
    Public Const CPROT_INVALID_LICENSE_NUMBER As Short = -20
    Public Const CPROT_INVALID_INSTALLATION_ID As Short = -21
    Public Const CPROT_WRONG_LICENSE_NUMBER As Short = -22
    Public Const CPROT_LICENSE_NUMBER_ALREADY_USED As Short = -23
    Public Const CPROT_CANNOT_ACCESS_WEB_SITE As Short = -24
    Public Const CPROT_CONCURRENT_USERS_EXCEEDED As Short = -25
    Public Const CPROT_UNABLE_TO_READ_FROM_MEDIA As Short = -26
    Public Const CPROT_UNABLE_TO_WRITE_TO_MEDIA As Short = -27
    Public Const CPROT_INVALID_MEDIA_DATA As Short = -28
    Public Const CPROT_LICENSE_ALREADY_INSTALLED As Short = -29
    Public Const CPROT_UNKNOWN_ERROR As Short = -30
    Public Const CPROT_INAPPROPRIATE_FUNCTION_CALL As Short = -31
    Public Const CPROT_LICENSE_ALREADY_RETURNED As Short = -32
    Public Const CPROT_DLL_NOT_CUSTOMIZED As Short = -33
    Public Const CPROT_UNDEFINED_LICENSE_CONDITION As Short = -34
    Public Const CPROT_SUBTRACTION_AMOUNT_GREATER_THAN_USES As Short = -35
    Public Const CPROT_USER_IS_CHANGING_DATE As Short = -36
    Public Const CPROT_NO_DRIVE_PRESENT As Short = -37
    Public Const CPROT_NOT_INITIALIZED As Short = -38
    Public Const CPROT_DLLNT_MISSING As Short = -39
    Public Const CPROT_DLL9X_MISSING As Short = -40
    Public Const CPROT_USBDLL9X_MISSING As Short = -41
    Public Const CPROT_ASTDLL_MISSING As Short = -53
    Public Const CPROT_ASTDLL_VERSION_NOT_CURRENT As Short = -54
    Public Const CPROT_WRITE_DOES_NOT_VERIFY As Short = -55
    Public Const CPROT_UNABLE_VERIFY_WRITE As Short = -56
    Public Const CPROT_FUNCTION_NOT_ALLOWED As Short = -59
    Public Const CPROT_SERVICE_MISSING As Short = -63
    Public Const CPROT_ERROR_GETTING_DISK_SPECIFICATIONS As Short = -64
    Public Const CPROT_SERVICE_VERSION_NOT_CURRENT As Short = -65
    Public Const CPROT_CANNOT_CONNECT_TO_INTERNET As Short = -68
    Public Const CPROT_LICENSE_NUMBER_NOT_AUTHORIZED As Short = -69
    Public Const CPROT_ERROR_GETTING_REMOVAL_CODE As Short = -70
    Public Const CPROT_VMWARE_ENVIRONMENT As Short = -71
    Public Const CPROT_VPC_ENVIRONMENT As Short = -72
    Public Const CPROT_CUSTOMER_REGISTRATION_REQUIRED As Short = -73
    Public Const CPROT_PROBLEM_WITH_INTERNET_CONNECTION As Short = -74
    Public Const CPROT_CANNOT_CONNECT_TO_WEB_SITE As Short = -75
    Public Const CPROT_SOCKET_ERROR_1 As Short = -76
    Public Const CPROT_SOCKET_ERROR_2 As Short = -77
    Public Const CPROT_CANNOT_SEND_DATA As Short = -78
    Public Const CPROT_CANNOT_RECEIVE_DATA As Short = -79
    Public Const CPROT_LICENSE_READ_FAILURE As Short = -80
    Public Const CPROT_LICENSE_WRITE_FAILURE As Short = -81
    Public Const CPROT_MEDIA_INITIALIZED_ON_DRIVE_A As Short = -82
    Public Const CPROT_NO_INTERNAL_HARD_DRIVES_FOUND As Short = -83
    Public Const CPROT_WRONG_COMPUTER As Short = -84
    Public Const CPROT_DLLNT_VERSION_NOT_CURRENT As Short = -85
    Public Const CPROT_TABLE_ERROR As Short = -86
    Public Const CPROT_WIN98_OR_ME As Short = -87
    Public Const CPROT_DEMO_TIME_EXPIRED As Short = -88
    Public Const CPROT_USER_CHANGING_TIME As Short = -89
    Public Const CPROT_RETURNED_DATA_ERROR As Short = -98
    Public Const CPROT_COMPUTER_IS_BACKDATED As Short = -99
    Public Const CPROT_INTERNET_CONNECTION_REQUIRED As Short = -100
    Public Const CPROT_LICENSE_ACTIVATED_ON_DIFFERENT_COMPUTER As Short = -101
    Public Const CPROT_UNLOCK_KEY_NOT_ALLOWED As Short = -102
    Public Const CPROT_MOVE_LICENSE_NOT_ALLOWED As Short = -103
    Public Const CPROT_DRIVE_DOES_NOT_READ_RELIABLY As Short = -107
    Public Const CPROT_INSUFFICIENT_PERMISSIONS As Short = -108
    Public Const CPROT_RAM_FAILURE As Short = -109
    Public Const CPROT_REGISTER_TRIAL_ERROR As Short = -110
    Public Const CPROT_TM_ERROR As Short = -111
    Public Const CPROT_CHECK_REGISTRATION_ERROR As Short = -112
    Public Const CPROT_TRANSMISSION_ERROR As Short = -113
    Public Const CPROT_LICENSE_TABLE_ALTERED1 As Short = -114
    Public Const CPROT_LICENSE_TABLE_ALTERED2 As Short = -115
    Public Const CPROT_LICENSE_TABLE_ALTERED3 As Short = -116
    Public Const CPROT_LICENSE_MUST_BE_REACTIVATED As Short = -117

    '***********************************************************************************
    '   ControlProtect for Microsoft Windows returns one of the following
    '   values after each AuditLicense or ViewInformation call.
    '***********************************************************************************
    Public Const CPROT_NEVER_AUTHORIZED As Short = 0
    ''' <summary>
    ''' This second group covers values written into the ByRef argument of AuditLicense, not
    ''' function results. The two groups overlap numerically (0 is both CPROT_OK and
    ''' CPROT_NEVER_AUTHORIZED), so which table applies depends on whether the number is the return
    ''' value or the out-argument. Values 18 and 19 have no constant, and nAuditLicense sends any
    ''' unlisted value to its "Indeterminate" case.
    ''' </summary>
    Public Const CPROT_NOT_AUTHORIZED As Short = 1
    Public Const CPROT_UNLIMITED_USAGE As Short = 2
    Public Const CPROT_LEASE_PERIOD_LIMITED As Short = 3
    Public Const CPROT_AUTHORIZED_USES_LIMITED As Short = 4
    Public Const CPROT_DEMO_DAYS_LIMITED As Short = 5
    Public Const CPROT_DEMO_USES_LIMITED As Short = 6
    Public Const CPROT_DEMO_USES_DAYS_LIMITED As Short = 7
    Public Const CPROT_LIMITED_NETWORK_LICENSES As Short = 8
    Public Const CPROT_DEMO_DAYS_EXPIRED As Short = 9
    Public Const CPROT_DEMO_USES_EXPIRED As Short = 10
    Public Const CPROT_LEASE_PERIOD_EXPIRED As Short = 11
    Public Const CPROT_AUTHORIZED_USES_EXPIRED As Short = 12
    Public Const CPROT_LEASE_USES_LIMITED As Short = 13
    Public Const CPROT_LEASE_OR_USES_RETURNED_TO_SERVER As Short = 14
    Public Const CPROT_DEMO_MINUTES_LIMITED As Short = 15
    Public Const CPROT_DEMO_MINUTES_IN_USE As Short = 16
    Public Const CPROT_DEMO_MINUTES_EXPIRED As Short = 17
    Public Const CPROT_LICENSE_REMOVED As Short = 20

    '***********************************************************************************
    '   Class constants
    '***********************************************************************************
    Public Const CPROT_RETURN_TRUE As String = "SUCCESS"
    Public Const CPROT_RETURN_FALSE As String = "FAIL"
    '***********************************************************************************
    '   Class properties.
    '***********************************************************************************

    'class level variables
    Private mConstantX As Integer = 0
    Private mConstantY As Integer = 0
    Private mConstantZ As Integer = 0
    Private mCustomerID As Integer = 0
    Private mProductID As Integer = 0
    ''' <summary>
    ''' Starts as "None", the same status nAuditLicense assigns for never-authorized and
    ''' not-authorized results; nAuditLicense is the only method here that replaces it.
    ''' </summary>
    Private mLicenseStatus As String = "None"
    Private mLicenseSummary As String = ""
    ''' <summary>
    ''' Holds either a day count to the expiry date or a remaining-uses count, both computed in
    ''' nAuditLicense; PeriodType says which of the two it is.
    ''' </summary>
    Private mLicensePeriod As Integer = 0
    ''' <summary>
    ''' Set by nAuditLicense to "Lease", "Trial", "Demo" or "Uses"; an audit whose out-value carries
    ''' no period leaves the previous value in place.
    ''' </summary>
    Private mPeriodType As String = ""
    ''' <summary>
    ''' Written after a successful nInternetActivate or nReturnLicense, or directly through the
    ''' LicenseNumber property.
    ''' </summary>
    Private mLicenseNumber As String
    ''' <summary>
    ''' Filled by nInternetActivate before the activation call, because the registration URL opened
    ''' on a registration-required result carries it as the SiteID argument.
    ''' </summary>
    Private mComputerID As String
    Private mInstallationID As String
    ''' <summary>
    ''' Dotted version text built by nReturnVersion; the Integer locals named mVersion inside
    ''' several methods shadow this field and hold the raw version number instead.
    ''' </summary>
    Private mVersion As String
    ''' <summary>
    ''' A value above zero makes nInternetActivate and nReturnLicense pass the proxy text and port
    ''' to the native call; zero selects a direct connection with a null proxy argument.
    ''' </summary>
    Private mPortNumber As Integer = 0
    ''' <summary>
    ''' Copied into a 100-character buffer for the native proxy argument; on disk it is stored after
    ''' the port number and a hyphen on the proxy file's first line.
    ''' </summary>
    Private mProxyPort As String = ""
    Private mProxyUsername As String = ""
    Private mProxyPassword As String = ""
    ''' <summary>
    ''' Updated only when the library reports a date whose month, day and year are all positive, so
    ''' a license without an expiry date leaves the previous or default value.
    ''' </summary>
    Private mExpiryDate As Date
    Private mUses As Integer
    ''' <summary>
    ''' Used by every URL property until nGetHostName replaces it with the host name reported by the
    ''' library.
    ''' </summary>
    Private mHostName As String = "www.licensing-server.example"
    ''' <summary>
    ''' Both file names are joined to mApplicationPath with a backslash. The proxy file holds a
    ''' "port-server" line followed by an optional encrypted credentials line; the license file
    ''' holds one license number line.
    ''' </summary>
    Private Const PROXYFILE As String = "ProxySettings.txt"
    Private Const LICENSEFILE As String = "License.txt"

    ''' <summary>
    ''' Path passed to LoadLibrary; a bare file name lets Windows resolve it through its normal DLL
    ''' search order.
    ''' </summary>
    Private filecheckPath As String

    ''' <summary>
    ''' Module handle shared by every export lookup in this class; it is zero when LoadLibrary could
    ''' not load the file.
    ''' </summary>
    Private pDLL As IntPtr

    ''' <summary>
    ''' Nothing or an empty string falls back to "filechck.dll". The library is loaded immediately,
    ''' so every wrapper below relies on this handle and nCloseDLL is the matching release.
    ''' </summary>
    Public Sub New(ByVal Value As String)
        If Value Is Nothing OrElse Value = String.Empty Then
            filecheckPath = "filechck.dll"
        Else
            filecheckPath = Value
        End If
        ' LoadLibrary reports failure with a zero handle rather than an exception; the problem
        ' only shows when a later export lookup returns a zero pointer and delegate creation
        ' fails, which the n-methods report with the code-30 text.
        pDLL = clsProductActivation.LoadLibrary(filecheckPath)
    End Sub

    Public ReadOnly Property ActivateURL() As String
        Get
            Return "http://" & mHostName
        End Get
    End Property

    Public ReadOnly Property ComputerID() As String
        Get
            Return mComputerID
        End Get
    End Property

    Public Property Constant_X() As Integer
        Get
            Return mConstantX
        End Get
        Set(ByVal Value As Integer)
            mConstantX = Value
        End Set
    End Property

    Public Property Constant_Y() As Integer
        Get
            Return mConstantY
        End Get
        Set(ByVal Value As Integer)
            mConstantY = Value
        End Set
    End Property

    Public Property Constant_Z() As Integer
        Get
            Return mConstantZ
        End Get
        Set(ByVal Value As Integer)
            mConstantZ = Value
        End Set
    End Property

    Public Property CustomerID() As Integer
        Get
            Return mCustomerID
        End Get
        Set(ByVal Value As Integer)
            mCustomerID = Value
        End Set
    End Property

    Public ReadOnly Property DeactivateURL() As String
        Get
            Return "http://" & mHostName & "/ECOSYSTEM/ActivationServer/activate/deactivate.aspx"
        End Get
    End Property

    Public ReadOnly Property ExpiryDate() As Date
        Get
            Return mExpiryDate
        End Get
    End Property

    Public ReadOnly Property HostName() As String
        Get
            Return mHostName
        End Get
    End Property

    Public ReadOnly Property InstallationID() As String
        Get
            Return mInstallationID
        End Get
    End Property

    Public ReadOnly Property LicensePeriod() As Integer
        Get
            Return mLicensePeriod
        End Get
    End Property

    Public Property LicenseNumber() As String
        Get
            Return mLicenseNumber
        End Get
        Set(ByVal Value As String)
            mLicenseNumber = Value
        End Set
    End Property

    Public ReadOnly Property LicenseStatus() As String
        Get
            Return mLicenseStatus
        End Get
    End Property

    Public ReadOnly Property LicenseSummary() As String
        Get
            Return mLicenseSummary
        End Get
    End Property

    Public ReadOnly Property PeriodType() As String
        Get
            Return mPeriodType
        End Get
    End Property

    Public Property PortNumber() As Integer
        Get
            Return mPortNumber
        End Get
        Set(ByVal Value As Integer)
            mPortNumber = Value
        End Set
    End Property

    Public Property ProductID() As Integer
        Get
            Return mProductID
        End Get
        Set(ByVal Value As Integer)
            mProductID = Value
        End Set
    End Property

    Public Property ProxyPort() As String
        Get
            Return mProxyPort
        End Get
        Set(ByVal Value As String)
            mProxyPort = Value
        End Set
    End Property

    Public Property ProxyUsername() As String
        Get
            Return mProxyUsername
        End Get
        Set(ByVal Value As String)
            mProxyUsername = Value
        End Set
    End Property

    Public Property ProxyPassword() As String
        Get
            Return mProxyPassword
        End Get
        Set(ByVal Value As String)
            mProxyPassword = Value
        End Set
    End Property

    Public ReadOnly Property RegisterURL() As String
        Get
            ' nInternetActivate appends SiteID (the computer ID) and serial (the license key) as
            ' escaped query arguments to this address before opening it in the browser.
            Return "http://" & mHostName & "/ECOSYSTEM/activationserver/activate/checkreg.aspx"
        End Get
    End Property

    Public ReadOnly Property Uses() As Integer
        Get
            Return mUses
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return mVersion
        End Get
    End Property

    Public ReadOnly Property WebServiceURL() As String
        Get
            Return "http://" & mHostName & "/ECOSYSTEM/ControlActivation.asmx"
        End Get
    End Property

    ''' <summary>
    ''' Releases the module loaded by the constructor. pDLL keeps its old value afterwards, so no
    ''' export wrapper should be called once this has run.
    ''' </summary>
    Public Sub nCloseDLL()
        If pDLL <> IntPtr.Zero Then
            clsProductActivation.FreeLibrary(pDLL)
        End If
    End Sub

    Public Event FlagError(ByVal ErrMessage As String)
    ''' <summary>
    ''' Declare statements marshal strings as ANSI by default, so the library path and export names
    ''' reach kernel32 as ANSI text, and export names must match exactly as written.
    ''' </summary>
    Private Declare Function LoadLibrary Lib "kernel32.dll" (ByVal dllToLoad As String) As IntPtr
    Private Declare Function GetProcAddress Lib "kernel32.dll" (ByVal hModule As IntPtr, ByVal procedureName As String) As IntPtr
    Private Declare Function FreeLibrary Lib "kernel32.dll" (ByVal hModule As IntPtr) As Boolean

    ''' <summary>
    ''' Each export gets a private delegate whose parameters and result must match the native
    ''' signature exactly, using the platform's default calling convention. A mismatch does not
    ''' raise a clear error; it passes wrong arguments or unbalances the stack.
    ''' </summary>
    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function ReturnVersionDelegate() As Integer
    ''' <summary>
    ''' Looks the export up by name on each call. A missing export gives a zero pointer, and
    ''' GetDelegateForFunctionPointer then throws; the n-method callers turn that exception into the
    ''' code-30 message. The integer result holds the version as digits, which nReturnVersion
    ''' formats and several methods compare against 593.
    ''' </summary>
    Public Function ReturnVersion() As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ReturnVersion")
        Dim func As ReturnVersionDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ReturnVersionDelegate)), ReturnVersionDelegate)
        Return CType(func(), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function GetHostNameDelegate(ByVal parmHostName As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' The caller's StringBuilder is the output buffer; its capacity is the room the native code
    ''' has to write the host name.
    ''' </summary>
    Public Function GetHostName(ByVal parmHostName As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "GetHostName")
        Dim func As GetHostNameDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(GetHostNameDelegate)), GetHostNameDelegate)
        Return CType(func(parmHostName), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function DisplayInstallationIDDelegate(ByVal parmInstallationID As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' Fills the caller's buffer with the installation ID text; nDisplayInstallationID supplies a
    ''' 100-character buffer.
    ''' </summary>
    Public Function DisplayInstallationID(ByVal parmInstallationID As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "DisplayInstallationID")
        Dim func As DisplayInstallationIDDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(DisplayInstallationIDDelegate)), DisplayInstallationIDDelegate)
        Return CType(func(parmInstallationID), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
   Private Delegate Function ViewExpirationDateDelegate(ByRef parmMonth As Integer, ByRef parmDay As Integer, ByRef parmYear As Integer) As Integer
    ''' <summary>
    ''' ByRef integers are marshalled as pointers, which lets the export write month, day and year
    ''' into the caller's variables.
    ''' </summary>
    Public Function ViewExpirationDate(ByRef parmMonth As Integer, ByRef parmDay As Integer, ByRef parmYear As Integer) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ViewExpirationDate")
        Dim func As ViewExpirationDateDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ViewExpirationDateDelegate)), ViewExpirationDateDelegate)
        Return CType(func(parmMonth, parmDay, parmYear), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
   Private Delegate Function UsesLicenseCertificateDelegate() As Integer
    ''' <summary>
    ''' Calls the export with no arguments and returns its code unchanged; nUsesLicenseCertificate
    ''' decides which codes count as errors.
    ''' </summary>
    Public Function UsesLicenseCertificate() As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "UsesLicenseCertificate")
        Dim func As UsesLicenseCertificateDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(UsesLicenseCertificateDelegate)), UsesLicenseCertificateDelegate)
        Return CType(func(), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
   Private Delegate Function ViewUsesDelegate() As Integer
    ''' <summary>
    ''' Calls the "ViewUses" export with no arguments; nViewUses uses this form only when the
    ''' version's first digit is 4.
    ''' </summary>
    Public Function ViewUses() As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ViewUses")
        Dim func As ViewUsesDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ViewUsesDelegate)), ViewUsesDelegate)
        Return CType(func(), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
  Private Delegate Function ViewUsesParamDelegate(ByRef parmUsesNum As Integer) As Integer
    ''' <summary>
    ''' The same "ViewUses" export reached through a second delegate shape that passes one integer
    ''' by reference. nViewUses(Integer) picks it only when the version's first digit is 5, because
    ''' calling the export with the wrong shape mismatches its arguments.
    ''' </summary>
    Public Function ViewUses(ByRef parmUsesNum As Integer) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ViewUses")
        Dim func As ViewUsesParamDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ViewUsesParamDelegate)), ViewUsesParamDelegate)
        Return CType(func(parmUsesNum), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
  Private Delegate Function InstallLicenseDelegate(ByVal parmUnlockCode As String) As Integer
    ''' <summary>
    ''' The unlock code goes in as a plain string; nothing is written back.
    ''' </summary>
    Public Function InstallLicense(ByVal parmUnlockCode As String) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "InstallLicense")
        Dim func As InstallLicenseDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(InstallLicenseDelegate)), InstallLicenseDelegate)
        Return CType(func(parmUnlockCode), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
  Private Delegate Function RemoveLicenseDelegate(ByVal parmRemovalCode As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' The export writes a removal code into the buffer; nRemoveLicense supplies 20 characters of
    ''' capacity.
    ''' </summary>
    Public Function RemoveLicense(ByVal parmRemovalCode As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "RemoveLicense")
        Dim func As RemoveLicenseDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(RemoveLicenseDelegate)), RemoveLicenseDelegate)
        Return CType(func(parmRemovalCode), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
  Private Delegate Function EnterAuthenticationInformationDelegate(ByVal parmProxyUsername As System.Text.StringBuilder, ByVal parmProxyPassword As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' Username and password travel in separate buffers; nEnterAuthenticationInformation builds
    ''' each with 100 characters of capacity.
    ''' </summary>
    Public Function EnterAuthenticationInformation(ByVal parmProxyUsername As System.Text.StringBuilder, ByVal parmProxyPassword As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "EnterAuthenticationInformation")
        Dim func As EnterAuthenticationInformationDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(EnterAuthenticationInformationDelegate)), EnterAuthenticationInformationDelegate)
        Return CType(func(parmProxyUsername, parmProxyPassword), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
Private Delegate Function InternetActivateDelegate(ByVal parmLicenseCode As String, ByVal parmProxyPort As System.Text.StringBuilder, ByVal parmPortNumber As Integer) As Integer
    ''' <summary>
    ''' The proxy buffer may be Nothing, which reaches the export as a null pointer;
    ''' nInternetActivate does that when no proxy port is set.
    ''' </summary>
    Public Function InternetActivate(ByVal parmLicenseCode As String, ByVal parmProxyPort As System.Text.StringBuilder, ByVal parmPortNumber As Integer) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "InternetActivate")
        Dim func As InternetActivateDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(InternetActivateDelegate)), InternetActivateDelegate)
        Return CType(func(parmLicenseCode, parmProxyPort, parmPortNumber), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function ReturnLicenseDelegate(ByVal parmLicenseCode As String, ByVal parmProxyPort As System.Text.StringBuilder, ByVal parmPortNumber As Integer) As Integer
    ''' <summary>
    ''' Takes the same three arguments as InternetActivate; nReturnLicense chooses the proxy or null
    ''' argument in the same way.
    ''' </summary>
    Public Function ReturnLicense(ByVal parmLicenseCode As String, ByVal parmProxyPort As System.Text.StringBuilder, ByVal parmPortNumber As Integer) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ReturnLicense")
        Dim func As ReturnLicenseDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ReturnLicenseDelegate)), ReturnLicenseDelegate)
        Return CType(func(parmLicenseCode, parmProxyPort, parmPortNumber), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
Private Delegate Function ExportLicenseDelegate(ByVal parmLicenseNumber As String, ByVal parmReturnCode As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' The license number goes in as a string and the export writes a code into the second buffer,
    ''' which nExportLicense sizes to 250 characters.
    ''' </summary>
    Public Function ExportLicense(ByVal parmLicenseNumber As String, ByVal parmReturnCode As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "ExportLicense")
        Dim func As ExportLicenseDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(ExportLicenseDelegate)), ExportLicenseDelegate)
        Return CType(func(parmLicenseNumber, parmReturnCode), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function GetComputerIDDelegate(ByVal parmComputerID As System.Text.StringBuilder) As Integer
    ''' <summary>
    ''' Writes the computer ID text into the buffer; nGetComputerID supplies 100 characters of
    ''' capacity.
    ''' </summary>
    Public Function GetComputerID(ByVal parmComputerID As System.Text.StringBuilder) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "GetComputerID")
        Dim func As GetComputerIDDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(GetComputerIDDelegate)), GetComputerIDDelegate)
        Return CType(func(parmComputerID), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function AuditLicenseDelegate(ByRef parmValue As Integer) As Integer
    ''' <summary>
    ''' The ByRef argument receives one of the second-group license-type values, separate from the
    ''' function result.
    ''' </summary>
    Public Function AuditLicense(ByRef parmValue As Integer) As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "AuditLicense")
        Dim func As AuditLicenseDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(AuditLicenseDelegate)), AuditLicenseDelegate)
        Return CType(func(parmValue), Integer)
    End Function

    <UnmanagedFunctionPointerAttribute(CallingConvention.WinApi)> _
    Private Delegate Function GetActivationMethodDelegate() As Integer
    ''' <summary>
    ''' Returns the export's code unchanged; nGetActivationMethod treats only negative codes as
    ''' errors.
    ''' </summary>
    Public Function GetActivationMethod() As Integer
        Dim pfunc As IntPtr
        pfunc = clsProductActivation.GetProcAddress(pDLL, "GetActivationMethod")
        Dim func As GetActivationMethodDelegate
        func = CType(System.Runtime.InteropServices.Marshal.GetDelegateForFunctionPointer(pfunc, GetType(GetActivationMethodDelegate)), GetActivationMethodDelegate)
        Return CType(func(), Integer)
    End Function

    ''' <summary>
    ''' Audits the installed license: the native call's out-value is mapped to LicenseSummary and
    ''' LicenseStatus, and date-limited or uses-limited licenses then also fill PeriodType,
    ''' LicensePeriod and ExpiryDate. The return value is the native code, except that -84 and -86
    ''' come back as -4. Other error codes throw ApplicationException, and failures inside the
    ''' expiry or uses lookups propagate out of this method as well.
    ''' </summary>
    Public Function nAuditLicense(ByRef parmValue As Integer) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer = 0

        ' Both handlers only record text; the Finally block does the throwing. A failed call
        ' therefore never reaches the mapping below, and callers see one exception type whether
        ' the library file was missing (CA_FILECHCK_MISSING text) or anything else went wrong
        ' (code-30 text).
        Try
            mError = AuditLicense(parmValue)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("AuditLicense", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("AuditLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        ' Cleared before mapping so an error path leaves the summary empty instead of showing text
        ' from an earlier audit.
        mLicenseSummary = ""

        ' Wrong-computer (-84) and table-error (-86) are folded into not-authorized so they go
        ' through the status mapping instead of throwing. For example, a result of -84 with
        ' out-value 1 gives status "None" and the method returns -4.
        If mError = CPROT_WRONG_COMPUTER Then mError = CPROT_PRODUCT_NOT_AUTHORIZED
        If mError = CPROT_TABLE_ERROR Then mError = CPROT_PRODUCT_NOT_AUTHORIZED

        ' Any non-negative code, or -4, counts as an expected outcome and lets the out-value
        ' decide the status. For example, code 0 with out-value 3 yields "Lease-Activated" and the
        ' leased summary.
        If mError >= CPROT_OK Or mError = CPROT_PRODUCT_NOT_AUTHORIZED Then
            'no error....expected condition is returned

            Select Case parmValue
                Case CPROT_NEVER_AUTHORIZED, CPROT_NOT_AUTHORIZED
                    mLicenseSummary = My.Settings.CA_Status_No_License
                    mLicenseStatus = "None"
                Case CPROT_UNLIMITED_USAGE
                    mLicenseSummary = My.Settings.CA_Status_Unlimited_License
                    mLicenseStatus = "Activated"
                Case CPROT_LEASE_PERIOD_LIMITED
                    mLicenseSummary = My.Settings.CA_Status_Product_Leased
                    mLicenseStatus = "Lease-Activated"
                Case CPROT_AUTHORIZED_USES_LIMITED
                    mLicenseSummary = My.Settings.CA_Status_Product_Limited_Uses
                    mLicenseStatus = "Lease-Activated"
                ' All three demo variants share the evaluation summary and the "Evaluation-Ok"
                ' status; how they differ shows up later in PeriodType.
                Case CPROT_DEMO_DAYS_LIMITED, CPROT_DEMO_USES_LIMITED, CPROT_DEMO_USES_DAYS_LIMITED
                    mLicenseSummary = My.Settings.CA_Status_Evaluation_Mode
                    mLicenseStatus = "Evaluation-Ok"
                Case CPROT_LIMITED_NETWORK_LICENSES
                    mLicenseSummary = My.Settings.CA_Status_Server_License
                    mLicenseStatus = "Activated"
                Case CPROT_DEMO_DAYS_EXPIRED, CPROT_DEMO_USES_EXPIRED
                    mLicenseSummary = My.Settings.CA_Status_Evaluation_Expired
                    mLicenseStatus = "Evaluation-Expired"
                Case CPROT_LEASE_PERIOD_EXPIRED
                    mLicenseSummary = My.Settings.CA_Status_Lease_Expired
                    mLicenseStatus = "Lease-Expired"
                Case CPROT_AUTHORIZED_USES_EXPIRED
                    mLicenseSummary = My.Settings.CA_Status_Licensed_No_Uses_Left
                    mLicenseStatus = "Lease-Expired"
                Case CPROT_LEASE_USES_LIMITED
                    mLicenseSummary = My.Settings.CA_Status_Leased_Limited_Uses
                    mLicenseStatus = "Lease-Activated"
                ' A license returned to the server and a removed license both end in the
                ' "Deactivated" status, each with its own summary text.
                Case CPROT_LEASE_OR_USES_RETURNED_TO_SERVER
                    mLicenseSummary = My.Settings.CA_Status_License_Returned
                    mLicenseStatus = "Deactivated"
                Case CPROT_DEMO_MINUTES_LIMITED, CPROT_DEMO_MINUTES_IN_USE
                    mLicenseSummary = My.Settings.CA_Status_Evaluation_Mode
                    mLicenseStatus = "Evaluation-Ok"
                Case CPROT_DEMO_MINUTES_EXPIRED
                    mLicenseSummary = My.Settings.CA_Status_Evaluation_Minutes
                    mLicenseStatus = "Evaluation-Expired"
                Case CPROT_LICENSE_REMOVED
                    mLicenseSummary = My.Settings.CA_Status_License_Removed
                    mLicenseStatus = "Deactivated"
                ' Catches 18, 19, values above 20 and negative out-values, all reported as
                ' "Indeterminate".
                Case Else
                    mLicenseSummary = My.Settings.CA_Status_Indeterminate
                    mLicenseStatus = "Indeterminate"
            End Select
        Else
            ' Every code reaching this branch is negative. The settings text for it is used when
            ' nErrorMessage has one; otherwise only "Execution Error" appears. For example, -42
            ' has no entry, so the message ends ":Error:Execution Error".
            If mError <> CPROT_OK Then
                Dim [ME] As String = nErrorMessage(mError)
                mErrMess = nErrorMessage(mError)

                If [ME] = "" Then
                    mErrMess = FormatError("AuditLicense", mError, "Execution Error")
                Else
                    mErrMess = FormatError("AuditLicense", mError, "Execution Error - " & [ME])
                End If
            End If
        End If

        ' Thrown here rather than inside the branch so the summary has already been cleared when
        ' the error reaches the caller.
        If mErrMess <> "" Then
            Throw New ApplicationException(mErrMess)
        End If

        ' Out-values 3, 5, 7 and 13 carry an expiry date. The PeriodType chosen here tells callers
        ' that LicensePeriod will hold a day count.
        If parmValue = CPROT_LEASE_PERIOD_LIMITED Or parmValue = CPROT_DEMO_DAYS_LIMITED Or parmValue = CPROT_DEMO_USES_DAYS_LIMITED Or parmValue = CPROT_LEASE_USES_LIMITED Then
            Dim mMonth As Integer
            Dim mDay As Integer
            Dim mYear As Integer
            Dim mValue As Long

            Select Case parmValue
                Case CPROT_LEASE_PERIOD_LIMITED
                    mPeriodType = "Lease"
                Case CPROT_DEMO_DAYS_LIMITED
                    mPeriodType = "Trial"
                Case CPROT_DEMO_USES_DAYS_LIMITED
                    mPeriodType = "Demo"
                Case CPROT_LEASE_USES_LIMITED
                    mPeriodType = "Lease"
            End Select

            ' nViewExpirationDate throws on any non-zero native code, which ends this audit with
            ' that exception. On success it has already stored ExpiryDate itself.
            Dim mExpError As Integer = nViewExpirationDate(mMonth, mDay, mYear)

            ' A zero in any date part means the library reported no date; period and expiry then
            ' keep their previous values.
            If mYear > 0 AndAlso mMonth > 0 AndAlso mDay > 0 Then

                Dim mExpDate As Date

                mExpDate = New Date(mYear, mMonth, mDay)
                ' Days are counted from tomorrow, not today. An expiry ten days after today gives
                ' 9, an expiry of tomorrow gives 0, and an expiry of today gives -1.
                Dim mTodayPlusOne As Date = DateAdd(DateInterval.Day, 1, Today)
                mValue = DateDiff(DateInterval.Day, mTodayPlusOne, mExpDate)

                ' Only out-value 7 reaches the assignment; out-value 5 matches the first Case,
                ' which has no statements, and keeps the status set earlier.
                Select Case parmValue
                    Case CPROT_DEMO_DAYS_LIMITED
                    Case CPROT_DEMO_USES_DAYS_LIMITED
                        mLicenseStatus = "Evaluation-Ok"
                End Select
                mLicensePeriod = CInt(mValue)
                mExpiryDate = mExpDate
            End If


        End If

        ' For out-values 6 and 4 the status becomes "Evaluation-Ok", replacing the
        ' "Lease-Activated" that the mapping above gave out-value 4.
        If parmValue = CPROT_DEMO_USES_LIMITED Or parmValue = CPROT_AUTHORIZED_USES_LIMITED Then
            mPeriodType = "Uses"

            mLicenseStatus = "Evaluation-Ok"

            Dim errDetail As Integer = 0
            Try
                ' If the version lookup throws, its text is recorded but not thrown again.
                ' errDetail stays 0, its first digit is "0", neither branch below runs, and
                ' LicensePeriod keeps its previous value.
                errDetail = nReturnVersion()
            Catch ex As Exception
                mErrMess = FormatError("AuditLicense", 0, "Execution Error - " & ex.Message)
            End Try
            ' The first digit of the raw version chooses the ViewUses form: 485 gives "4" and
            ' calls nViewUses(), while 593 gives "5" and calls nViewUses(1).
            Dim mType As String = errDetail.ToString.Substring(0, 1)
            If mType = "4" Then
                mLicensePeriod = nViewUses()
            ElseIf mType = "5" Then
                mLicensePeriod = nViewUses(1)
            End If
        End If

        Return mError

    End Function


    ''' <summary>
    ''' Requires a library version of at least 593; a lower value such as 485 throws the code-59
    ''' text before anything is sent. The credentials go to the export as two buffers, and any
    ''' non-zero result throws.
    ''' </summary>
    Public Function nEnterAuthenticationInformation(ByVal pProxyUsername As String, ByVal pProxyPassword As String) As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mParmProxyUsername As System.Text.StringBuilder
        Dim mParmProxyPassword As System.Text.StringBuilder
        Dim mVersion As Integer = 0
        mVersion = nReturnVersion()
        If mVersion < 593 Then

            mErrMess = FormatError("EnterAuthenticationInformation", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        Else
            ' The constructor copies the text with at least 100 characters of capacity; longer
            ' text simply grows the buffer.
            mParmProxyUsername = New System.Text.StringBuilder(pProxyUsername, 100)
            mParmProxyPassword = New System.Text.StringBuilder(pProxyPassword, 100)
        End If

        Try
            mError = EnterAuthenticationInformation(mParmProxyUsername, mParmProxyPassword)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("EnterAuthenticationInformation", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("EnterAuthenticationInformation", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try


        ' Any non-zero result is treated as an error here, including positive ones, which have no
        ' nErrorMessage entry and get the bare "Execution Error" text.
        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("EnterAuthenticationInformation", mError, "Execution Error")
            Else
                mErrMess = FormatError("EnterAuthenticationInformation", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        Return mError

    End Function

    ''' <summary>
    ''' Passes the license number to the export after the 593 version check and returns the code the
    ''' export writes into a 250-character buffer. pReturnCode is assigned only on success, so after
    ''' a throw the caller's variable is unchanged.
    ''' </summary>
    Public Function nExportLicense(ByVal pLicenseNumber As String, ByRef pReturnCode As String) As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mLicenseNumber As String
        Dim mParmReturnCode As System.Text.StringBuilder
        Dim mVersion As Integer = 0
        mVersion = nReturnVersion()
        If mVersion < 593 Then

            mErrMess = FormatError("ExportLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        Else
            mLicenseNumber = pLicenseNumber
            mParmReturnCode = New System.Text.StringBuilder(250)
        End If

        Try
            mError = ExportLicense(mLicenseNumber, mParmReturnCode)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("ExportLicense", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ExportLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try


        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("ExportLicense", mError, "Execution Error")
            Else
                mErrMess = FormatError("ExportLicense", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        pReturnCode = mParmReturnCode.ToString
        Return mError

    End Function

    ''' <summary>
    ''' After the 593 version check, any non-negative result is returned as the activation method
    ''' and only negative results throw.
    ''' </summary>
    Public Function nGetActivationMethod() As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer = 0
        Dim mVersion As Integer = 0
        mVersion = nReturnVersion()
        mVersion = nReturnVersion()
        If mVersion < 593 Then

            mErrMess = FormatError("GetActivationMethod", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        End If

        Try
            mError = GetActivationMethod()
        Catch ex As DllNotFoundException
            mErrMess = FormatError("GetActivationMethod", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("GetActivationMethod", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        If mError < CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("GetActivationMethod", mError, "Execution Error")
            Else
                mErrMess = FormatError("GetActivationMethod", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        Return mError

    End Function

    ''' <summary>
    ''' Reads the installation ID into a 100-character buffer. The ByRef output is set to "" before
    ''' the error check, so after a native error the caller's variable is empty even though the
    ''' method throws.
    ''' </summary>
    Public Function nDisplayInstallationID(ByRef parmInstallationID As String) As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mParmInstallationID As New System.Text.StringBuilder(100)

        Try
            mError = DisplayInstallationID(mParmInstallationID)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("DisplayInstallationID", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("DisplayInstallationID", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        parmInstallationID = ""

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("DisplayInstallationID", mError, "Execution Error")
            Else
                mErrMess = FormatError("DisplayInstallationID", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        parmInstallationID = mParmInstallationID.ToString
        Return mError
    End Function

    ''' <summary>
    ''' Reads the computer ID into a 100-character buffer. As in nDisplayInstallationID, the
    ''' caller's variable is emptied before any error is thrown; nInternetActivate relies on this
    ''' method before it activates.
    ''' </summary>
    Public Function nGetComputerID(ByRef parmComputerID As String) As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mParm As New System.Text.StringBuilder(100)

        Try
            mError = GetComputerID(mParm)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("GetComputerID", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("GetComputerID", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        parmComputerID = ""

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("GetComputerID", mError, "Execution Error")
            Else
                mErrMess = FormatError("GetComputerID", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        parmComputerID = mParm.ToString
        Return mError
    End Function

    ''' <summary>
    ''' Replaces mHostName with the name the library reports. The field is emptied first, so a
    ''' failed version check or native error leaves the URL properties built on an empty host.
    ''' </summary>
    Public Function nGetHostName() As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mParmHostName As System.Text.StringBuilder
        Dim mVersion As Integer = 0

        mHostName = ""

        mVersion = nReturnVersion()
        If mVersion < 593 Then

            mErrMess = FormatError("GetHostName", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        Else
            mParmHostName = New System.Text.StringBuilder(100)
        End If

        Try
            mError = GetHostName(mParmHostName)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("GetHostName", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("GetHostName", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("GetHostName", mError, "Execution Error")
            Else
                mErrMess = FormatError("GetHostName", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        mHostName = mParmHostName.ToString
        Return mError
    End Function

    ''' <summary>
    ''' Passes the unlock code unchanged to the export; any non-zero result throws with the matching
    ''' settings text.
    ''' </summary>
    Public Function nInstallLicense(ByVal pUnlockCode As String) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer

        Try
            mError = InstallLicense(pUnlockCode)
        Catch ex As DllNotFoundException
            mErrMess = FormatError("InstallLicense", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("InstallLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("InstallLicense", mError, "Execution Error")
            Else
                mErrMess = FormatError("InstallLicense", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        Return mError

    End Function


    ''' <summary>
    ''' Activates a key online. It reads the computer ID, calls the export directly or through the
    ''' configured proxy, and on a registration-required result opens the registration page and
    ''' polls until that result changes. After success it may open the registration page as required
    ''' by Application_Force_Registration. The key is then stored as LicenseNumber and 0 is
    ''' returned; any other final result throws.
    ''' </summary>
    Public Function nInternetActivate(ByVal pKey As String) As Integer

        Dim mErrMess As String = ""
        Dim mOverideRegistration As Boolean = False
        Dim mError As Integer


        Dim rError As Integer = 0
        Dim mhwid As String = ""

        Try
            ' The computer ID is read before any network call because the registration URL needs
            ' it; a failure here stops the method before activation is attempted.
            rError = nGetComputerID(mhwid)
        Catch ex As Exception
            mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & ex.Message)
            Throw New ApplicationException(mErrMess)
        End Try
        mComputerID = mhwid

        ' DoEvents processes pending window messages so the form stays responsive between the
        ' blocking native calls.
        Application.DoEvents()

        Dim mParmLicenseCode As String
        Dim mParmProxyPort As System.Text.StringBuilder
        Dim mParmPortNumber As Integer
        Dim mParmProxyUsername As String
        Dim mParmProxyPassword As String


        mParmLicenseCode = pKey
        ' Proxy settings are copied once at the start, and every later retry, including the
        ' registration polling, reuses these copies.
        mParmProxyPort = New System.Text.StringBuilder(mProxyPort, 100)
        mParmPortNumber = mPortNumber
        mParmProxyUsername = mProxyUsername
        mParmProxyPassword = mProxyPassword

        mError = 0
        Dim mProxyError As Integer = 0

        Application.DoEvents()
        Try
            ' A port above zero selects the proxy route, and credentials are sent before each
            ' attempt only when a username is set. An exception thrown from the credential step is
            ' caught by the handlers below, so the caller receives the code-30 text.
            If mParmPortNumber > 0 Then

                If mParmProxyUsername <> "" Then
                    Try
                        mProxyError = nEnterAuthenticationInformation(mParmProxyUsername, mParmProxyPassword)
                    Catch ex As Exception
                        mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & ex.Message)
                        Throw New ApplicationException(mErrMess)
                    End Try
                End If
                mError = InternetActivate(mParmLicenseCode, mParmProxyPort, mParmPortNumber)

            Else
                ' Passing Nothing gives the export a null proxy buffer, which is how a direct
                ' connection is requested.
                mError = InternetActivate(mParmLicenseCode, Nothing, mParmPortNumber)
            End If
        Catch ex As DllNotFoundException
            mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        Application.DoEvents()


        ' Code -73 opens the registration page in the default handler for URLs, with SiteID set to
        ' the computer ID and serial set to the key, both percent-escaped. If() turns a Nothing
        ' value into "" first. A failed launch is reported with the no-internet-connection text.
        If mError = CPROT_CUSTOMER_REGISTRATION_REQUIRED Then
            mOverideRegistration = True
            Try
                Process.Start(RegisterURL & "?SiteID=" & Uri.EscapeDataString(If(mComputerID, "")) & "&serial=" & Uri.EscapeDataString(If(mParmLicenseCode, "")))
            Catch ex As Exception
                mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.Text_Internet_Connection_Not_Present)
                Throw New ApplicationException(mErrMess)

            End Try


            ' Retries the activation every 2 seconds, repeating the same proxy and credential
            ' steps, until the server returns anything other than -73. Each Sleep blocks the UI
            ' thread, and DoEvents runs between sleeps; any call failure throws at once.
            Do Until mError <> CPROT_CUSTOMER_REGISTRATION_REQUIRED
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
                Try
                    If mParmPortNumber > 0 Then

                        If mParmProxyUsername <> "" Then
                            Try
                                mProxyError = nEnterAuthenticationInformation(mParmProxyUsername, mParmProxyPassword)
                            Catch ex As Exception
                                mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & ex.Message)
                                Throw New ApplicationException(mErrMess)
                            End Try
                        End If
                        mError = InternetActivate(mParmLicenseCode, mParmProxyPort, mParmPortNumber)

                    Else
                        mError = InternetActivate(mParmLicenseCode, Nothing, mParmPortNumber)
                    End If
                Catch ex As DllNotFoundException
                    mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
                Catch ex As Exception
                    mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
                Finally
                    If mErrMess <> "" Then
                        Throw New ApplicationException(mErrMess)
                    End If
                End Try

            Loop
        End If

        Application.DoEvents()

        ' mOverideRegistration is True when the page was already opened for a -73 result, so a
        ' "Before" setting does not open it a second time.
        If mError = 0 Then
            mLicenseNumber = pKey


            If mOverideRegistration = False And My.Settings.Application_Force_Registration = "Before" Then

                Try
                    Process.Start(RegisterURL & "?SiteID=" & Uri.EscapeDataString(If(mComputerID, "")) & "&serial=" & Uri.EscapeDataString(If(mParmLicenseCode, "")))
                Catch ex As Exception
                    mErrMess = FormatError("InternetActivate", 0, "Execution Error - " & My.Settings.Text_Internet_Connection_Not_Present)
                    Throw New ApplicationException(mErrMess)

                End Try
            End If
        End If

        ' The result of the last attempt decides the outcome; for example, -24 returned after
        ' registration throws with that code's settings text.
        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("InternetActivate", mError, "Execution Error")
            Else
                mErrMess = FormatError("InternetActivate", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        Return mError

    End Function

    ''' <summary>
    ''' Collects the removal code the library writes into a 20-character buffer; pRemovalCode is
    ''' assigned only after a zero result.
    ''' </summary>
    Public Function nRemoveLicense(ByRef pRemovalCode As String) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer

        Dim mParmRemovalCode As System.Text.StringBuilder
        mParmRemovalCode = New System.Text.StringBuilder(20)

        Try
            mError = RemoveLicense(mParmRemovalCode)

        Catch ex As DllNotFoundException
            mErrMess = FormatError("RemoveLicense", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("RemoveLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("RemoveLicense", mError, "Execution Error")
            Else
                mErrMess = FormatError("RemoveLicense", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        pRemovalCode = mParmRemovalCode.ToString
        Return mError

    End Function

    ''' <summary>
    ''' Returns a license through the same proxy or direct choice as nInternetActivate, but without
    ''' sending proxy credentials. LicenseNumber is set to the key only after a zero result.
    ''' </summary>
    Public Function nReturnLicense(ByVal pKey As String) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer

        Dim mParmLicenseCode As String
        Dim mParmProxyPort As System.Text.StringBuilder
        Dim mParmPortNumber As Integer
        Dim mParmProxyUsername As String
        Dim mParmProxyPassword As String

        Application.DoEvents()

        mParmLicenseCode = pKey
        mParmProxyPort = New System.Text.StringBuilder(mProxyPort, 100)
        mParmPortNumber = mPortNumber


        mParmProxyUsername = mProxyUsername
        mParmProxyPassword = mProxyPassword

        Application.DoEvents()
        Try
            If mParmPortNumber > 0 Then

                mError = ReturnLicense(mParmLicenseCode, mParmProxyPort, mParmPortNumber)
            Else
                mError = ReturnLicense(mParmLicenseCode, Nothing, mParmPortNumber)
            End If
        Catch ex As DllNotFoundException
            mErrMess = FormatError("ReturnLicense", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ReturnLicense", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        Application.DoEvents()

        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("ReturnLicense", mError, "Execution Error")
            Else
                mErrMess = FormatError("ReturnLicense", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If

        mLicenseNumber = pKey

        Return mError

    End Function

    ''' <summary>
    ''' Returns the raw version number and stores a dotted form built from its first three digits,
    ''' so 593 becomes "5.9.3" and 5931 also becomes "5.9.3". The version checks elsewhere compare
    ''' the raw integer with 593 or read its first digit.
    ''' </summary>
    Public Function nReturnVersion() As Integer
        Dim mErrMess As String = ""
        Dim mError As Integer

        Dim mTemp As String

        Try
            mError = ReturnVersion()
        Catch ex As DllNotFoundException
            mErrMess = FormatError("ReturnVersion", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ReturnVersion", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        mTemp = mError.ToString

        mVersion = mTemp.Substring(0, 1) & "." & mTemp.Substring(1, 1) & "." & mTemp.Substring(2, 1)

        Return mError
    End Function

    ''' <summary>
    ''' After the 593 version check, non-negative results are returned to the caller and only
    ''' negative ones throw.
    ''' </summary>
    Public Function nUsesLicenseCertificate() As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mversion As Integer = 0

        '------------------
        'Prevent error from occurring on first request
        mversion = nReturnVersion()
        If mversion < 593 Then
            mErrMess = FormatError("UsesLicenseCertificate", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        End If
        '------------------

        Try
            mError = UsesLicenseCertificate()
        Catch ex As DllNotFoundException
            mErrMess = FormatError("UsesLicenseCertificate", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("UsesLicenseCertificate", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)

        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        If mError < CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("UsesLicenseCertificate", mError, "Execution Error")
            Else
                mErrMess = FormatError("UsesLicenseCertificate", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If


        Return mError

    End Function


    ''' <summary>
    ''' The native call writes into local variables, so the caller's arguments are assigned only
    ''' after a zero result; an error throws and leaves them untouched. ExpiryDate is updated only
    ''' when all three parts are positive, but the parts are returned even when they are zero.
    ''' </summary>
    Public Function nViewExpirationDate(ByRef parmMonth As Integer, ByRef parmDay As Integer, ByRef parmYear As Integer) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer

        Dim tMonth As Integer
        Dim tDay As Integer
        Dim tYear As Integer

        Try
            mError = ViewExpirationDate(tMonth, tDay, tYear)

        Catch ex As DllNotFoundException
            mErrMess = FormatError("ViewExpirationDate", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ViewExpirationDate", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try


        If mError <> CPROT_OK Then
            Dim [ME] As String = nErrorMessage(mError)
            mErrMess = nErrorMessage(mError)

            If [ME] = "" Then
                mErrMess = FormatError("ViewExpirationDate", mError, "Execution Error")
            Else
                mErrMess = FormatError("ViewExpirationDate", mError, "Execution Error - " & [ME])
            End If

            Throw New ApplicationException(mErrMess)
        End If


        If tYear > 0 AndAlso tMonth > 0 AndAlso tDay > 0 Then
            Dim mExpDate As Date

            mExpDate = New Date(tYear, tMonth, tDay)

            mExpiryDate = mExpDate
        End If

        parmMonth = tMonth
        parmDay = tDay
        parmYear = tYear

        Return mError

    End Function

    ''' <summary>
    ''' Runs only when the version's first digit is "4". If the version lookup fails, mVersion stays
    ''' 0, and the caller receives the code-59 text instead of the lookup failure. The export's
    ''' result is returned without an error check; nAuditLicense stores it as the remaining-uses
    ''' count.
    ''' </summary>
    Public Function nViewUses() As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer
        Dim mVersion As Integer = 0
        Try
            mVersion = nReturnVersion()
        Catch ex As Exception
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & ex.Message)
        End Try

        Dim mType As String = mVersion.ToString.Substring(0, 1)
        If mType <> "4" Then
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        End If

        Try
            mError = ViewUses()

        Catch ex As DllNotFoundException
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        Return mError

    End Function

    ''' <summary>
    ''' Runs only when the version's first digit is "5". pUseCounter is copied into tUses, which
    ''' goes to the export by reference; whatever the export writes back stays local, and only the
    ''' function result reaches the caller. nAuditLicense passes 1.
    ''' </summary>
    Public Function nViewUses(ByVal pUseCounter As Integer) As Integer

        Dim mErrMess As String = ""
        Dim mError As Integer

        Dim tUses As Integer
        Dim mVersion As Integer = 0
        Try
            mVersion = nReturnVersion()
        Catch ex As Exception
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & ex.Message)
        End Try

        Dim mType As String = mVersion.ToString.Substring(0, 1)
        If mType <> "5" Then
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_59)
            Throw New ApplicationException(mErrMess)
        End If
        tUses = pUseCounter

        Try
            mError = ViewUses(tUses)

        Catch ex As DllNotFoundException
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_FILECHCK_MISSING)
        Catch ex As Exception
            mErrMess = FormatError("ViewUses", 0, "Execution Error - " & My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        Finally
            If mErrMess <> "" Then
                Throw New ApplicationException(mErrMess)
            End If
        End Try

        Return mError

    End Function

    ''' <summary>
    ''' Reverses Encrypt: the Base64 text is decrypted with Rijndael under the same fixed key
    ''' string, so both methods must keep that string identical. Any exception propagates, and
    ''' ReadProxyFile catches it while reading the credentials line.
    ''' </summary>
    Public Function Decrypt(ByVal Value As String) As String
        Dim d As New Encryption.Symmetric(Encryption.Symmetric.Provider.Rijndael, True)
        Dim data, key As Encryption.Data
        key = New Encryption.Data("ENCRYPTION-KEY-PLACEHOLDER")
        data = New Encryption.Data()
        ' Decryption
        data.Base64 = Value
        data = d.Decrypt(data, key)
        Return data.ToString
    End Function

    ''' <summary>
    ''' Returns True when the proxy file is absent or was deleted, and False only when an exception
    ''' occurs during the check or the delete.
    ''' </summary>
    Public Function DeleteProxyFile() As Boolean
        DeleteProxyFile = False
        Try
            If System.IO.File.Exists(mApplicationPath & "\" & PROXYFILE) Then
                System.IO.File.Delete(mApplicationPath & "\" & PROXYFILE)
            End If
        Catch ex As Exception
            Exit Function
        End Try
        DeleteProxyFile = True
    End Function

    ''' <summary>
    ''' Same rule for the license file: True when it is absent or was deleted, and False only on an
    ''' exception.
    ''' </summary>
    Public Function DeleteLicenseFile() As Boolean
        DeleteLicenseFile = False
        Try
            If System.IO.File.Exists(mApplicationPath & "\" & LICENSEFILE) Then
                System.IO.File.Delete(mApplicationPath & "\" & LICENSEFILE)
            End If
        Catch ex As Exception
            Exit Function
        End Try
        DeleteLicenseFile = True
    End Function

    ''' <summary>
    ''' Encrypts with Rijndael under the fixed key string shared with Decrypt and returns Base64, so
    ''' the result fits on one line of the proxy file.
    ''' </summary>
    Public Function Encrypt(ByVal Value As String) As String
        Dim d As New Encryption.Symmetric(Encryption.Symmetric.Provider.Rijndael, True)
        Dim key As Encryption.Data
        Dim data As Encryption.Data
        Dim mValue As String
        key = New Encryption.Data("ENCRYPTION-KEY-PLACEHOLDER")
        ' Encryption
        data = d.Encrypt(New Encryption.Data(Value), key)
        mValue = data.ToBase64
        Return mValue
    End Function

    ''' <summary>
    ''' Builds a colon-separated line with fixed-width columns: the section padded to 50 characters,
    ''' the code to 5, then "Error" and the message. For example, ("GetHostName", -59, "Execution
    ''' Error") gives "GetHostName" plus 39 spaces, ":-59  :Error:Execution Error". PadRight never
    ''' truncates, so longer values shift the later columns.
    ''' </summary>
    Public Function FormatError(ByVal pErrorSection As String, ByVal pErrorCode As Integer, ByVal pErrorMessage As String) As String

        Dim mResult As String = ""
        Dim mErrorSection As String = pErrorSection.Trim
        Dim mErrorCode As String = pErrorCode.ToString
        Dim mErrorType As String = "Error"
        Dim mErrorMessage As String = pErrorMessage.Trim
        Dim mDelimiter As String = ":"

        mErrorSection = mErrorSection.PadRight(50)
        mErrorCode = mErrorCode.PadRight(5)

        mResult = mErrorSection & mDelimiter & mErrorCode & mDelimiter & mErrorType & mDelimiter & mErrorMessage

        Return mResult
    End Function

    ''' <summary>
    ''' Uses the same padded section and code columns as FormatError, but the third field is the
    ''' caller's parameter instead of the word "Error".
    ''' </summary>
    Public Function FormatCLResult(ByVal pReturnSection As String, ByVal pReturnCode As Integer, ByVal pReturnParameter As String, ByVal pReturnMessage As String) As String

        Dim mResult As String = ""

        Dim mReturnSection As String = pReturnSection.Trim

        Dim mReturnCode As String = pReturnCode.ToString
        Dim mReturnParameter As String = pReturnParameter.Trim
        Dim mReturnMessage As String = pReturnMessage.Trim
        Dim mDelimiter As String = ":"

        mReturnSection = mReturnSection.PadRight(50)
        mReturnCode = mReturnCode.PadRight(5)
        mResult = mReturnSection & mDelimiter & mReturnCode & mDelimiter & mReturnParameter & mDelimiter & mReturnMessage

        Return mResult
    End Function

    ''' <summary>
    ''' Reads only the first line into the ByRef argument. An empty file yields Nothing and still
    ''' returns True; a file that cannot be opened returns False.
    ''' </summary>
    Public Function ReadLicenseFile(ByRef parmLicenseNumber As String) As Boolean
        ReadLicenseFile = False
        Try
            Dim fs As New System.IO.FileStream(mApplicationPath & "\" & LICENSEFILE, IO.FileMode.Open, IO.FileAccess.Read)
            Dim rFile As New System.IO.StreamReader(fs)

            parmLicenseNumber = rFile.ReadLine()

            rFile.Close()

        Catch ex As Exception
            Exit Function
        End Try
        ReadLicenseFile = True

    End Function

    ''' <summary>
    ''' Takes the proxy server and port from GetProxyServerName and GetProxyServerPort. If either is
    ''' "Not Specified", the ByRef arguments keep their previous values and the method still returns
    ''' True; a port that CInt cannot convert resets them to "" and 0 and returns False.
    ''' </summary>
    Public Function GetExistingProxy(ByRef pProxyPort As String, ByRef pPortNumber As Integer) As Boolean
        Try
            Dim mProxyServerName As String
            Dim mProxyPortNumber As String
            mProxyServerName = GetProxyServerName()
            mProxyPortNumber = GetProxyServerPort()
            If mProxyServerName <> "Not Specified" And mProxyPortNumber <> "Not Specified" Then
                pProxyPort = mProxyServerName
                pPortNumber = CInt(mProxyPortNumber)
            End If

        Catch ex As Exception
            pProxyPort = ""
            pPortNumber = 0
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Loads the proxy settings from the file SaveProxyFile writes. When the file cannot be read,
    ''' the method falls back to GetExistingProxy and returns that result. It returns False when the
    ''' first line cannot be parsed or the credentials line cannot be decoded.
    ''' </summary>
    Public Function ReadProxyFile(ByRef pProxyPort As String, ByRef pPortNumber As Integer, ByRef pProxyUsername As String, ByRef pProxyPassword As String) As Boolean

        Dim mIndex As Integer = 0
        Dim mDelimiterIndex As Integer = 0
        Dim mSettings(1) As String
        Dim mResult As Boolean = False

        Try
            Dim fs As New System.IO.FileStream(mApplicationPath & "\" & PROXYFILE, IO.FileMode.Open, IO.FileAccess.Read)
            Dim rFile As New System.IO.StreamReader(fs)

            ' The array holds two lines; a third line raises an index exception that the handler
            ' below catches, which leads to the same fallback as a missing file.
            Do While rFile.Peek >= 0
                mSettings(mIndex) = rFile.ReadLine
                mIndex = mIndex + 1
            Loop

            rFile.Close()

        Catch ex As Exception
            mResult = GetExistingProxy(pProxyPort, pPortNumber)
            Return mResult
        End Try

        mDelimiterIndex = 0

        Try
            ' Splits at the first hyphen, so "8080-proxy-host" gives port 8080 and server
            ' "proxy-host". A line without a hyphen makes Substring fail, and the method returns
            ' False.
            mDelimiterIndex = mSettings(0).IndexOf("-")
            pPortNumber = CInt(mSettings(0).Substring(0, mDelimiterIndex))
            pProxyPort = mSettings(0).Substring(mDelimiterIndex + 1, (mSettings(0).Length - mDelimiterIndex - 1))

        Catch ex As Exception
            Exit Function

        End Try

        ' A file saved without a username has no credentials line: port and server are all there is.
        If mSettings(1) Is Nothing Then Return True

        Try
            Dim mTemp As String
            ' The decrypted text is split at its first colon, so "ops:pa:ss" gives username "ops"
            ' and password "pa:ss". A failure here returns False even though the port and server
            ' have already been written to the caller's variables.
            mTemp = Decrypt(mSettings(1))
            mDelimiterIndex = mTemp.IndexOf(":")
            pProxyUsername = mTemp.Substring(0, mDelimiterIndex)
            pProxyPassword = mTemp.Substring(mDelimiterIndex + 1, mTemp.Length - mDelimiterIndex - 1)
        Catch ex As Exception

            Exit Function

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Cuts the string into blocks of parmBlockLength joined by the delimiter: ("ABCDEFGH", 4, "-")
    ''' gives "ABCD-EFGH". The block count comes from a rounded division, so 10 characters in blocks
    ''' of 4 gives 2.5, which rounds to 2 blocks, and the last two characters are not copied.
    ''' </summary>
    Public Function ReformatString(ByVal parmString As String, ByVal parmBlockLength As Short, ByVal parmDelimiter As Char) As String
        Dim mOutput As String = ""
        Dim mIndex As Integer = 0
        Dim mStart As Integer = 0
        Dim mEnd As Integer = CType(parmString.Length / parmBlockLength, Integer) - 1

        For mIndex = 0 To mEnd
            mStart = mIndex * CType(parmBlockLength, Integer)
            mOutput = mOutput & parmString.Substring(mStart, CType(parmBlockLength, Integer))
            If mIndex <> mEnd Then
                mOutput = mOutput & parmDelimiter
            End If

        Next

        Return mOutput
    End Function

    ''' <summary>
    ''' Removes spaces, slashes and hyphens, so "ABCD-EFGH" becomes "ABCDEFGH", which reverses
    ''' ReformatString for those delimiters.
    ''' </summary>
    Public Function RemoveDelimiters(ByVal pCode As String) As String
        Dim mCode As String

        mCode = pCode
        mCode = mCode.Replace(" ", "")
        mCode = mCode.Replace("/", "")
        mCode = mCode.Replace("-", "")

        RemoveDelimiters = mCode

    End Function

    ''' <summary>
    ''' Writes "port-server" as the first line, for example "8080-proxy", and an encrypted
    ''' "username:password" line only when a username is given. Empty entries are skipped,
    ''' FileMode.Create replaces any earlier file, and a write failure returns False. ReadProxyFile
    ''' reads this same layout.
    ''' </summary>
    Public Function SaveProxyFile(ByVal pProxyPort As String, ByVal pPortNumber As Integer, ByVal pProxyUsername As String, ByVal pProxyPassword As String) As Boolean
        Dim mSettings(1) As String
        Dim mTemp As String = ""
        Dim mCounter As Integer = 0
        mSettings(0) = pPortNumber.ToString & "-" & pProxyPort
        If pProxyUsername <> "" Then
            mSettings(1) = Encrypt(pProxyUsername.ToString & ":" & pProxyPassword.ToString)
        End If

        Try
            Dim fs As New System.IO.FileStream(mApplicationPath & "\" & PROXYFILE, IO.FileMode.Create, IO.FileAccess.Write)
            Dim w As New System.IO.StreamWriter(fs)

            mTemp = ""
            For mCounter = 0 To 1
                mTemp = mSettings(mCounter)
                If mTemp <> "" Then
                    w.WriteLine(mTemp)
                End If
            Next

            w.Close()
        Catch ex As Exception
            Exit Function
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Replaces the license file with a single line containing the number, returning False if the
    ''' file cannot be created or written.
    ''' </summary>
    Public Function WriteLicenseFile(ByVal parmLicenseNumber As String) As Boolean
        WriteLicenseFile = False
        Try
            Dim fs As New System.IO.FileStream(mApplicationPath & "\" & LICENSEFILE, IO.FileMode.Create, IO.FileAccess.Write)
            Dim w As New System.IO.StreamWriter(fs)

            w.WriteLine(parmLicenseNumber)

            w.Close()
            WriteLicenseFile = True
        Catch ex As Exception
            Exit Function
        End Try
        WriteLicenseFile = True

    End Function

    ''' <summary>
    ''' Looks up the settings text for a native error code. Any code not listed, including every
    ''' positive value, returns "", and the callers then report only "Execution Error" with the
    ''' number.
    ''' </summary>
    Public Function nErrorMessage(ByVal pErrorNumber As Integer) As String
        Dim mResult As String
        Select Case pErrorNumber
            Case CPROT_MISSING_PARM
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_1
            Case CPROT_BAD_PARM
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_2
            Case CPROT_BAD_UNLOCK_CODE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_3
            Case CPROT_PRODUCT_NOT_AUTHORIZED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_4
            Case CPROT_DEMO_EXPIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_5
            Case CPROT_EVAL_USES_EXPIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_6
            Case CPROT_LEASE_EXPIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_7
            Case CPROT_USES_EXHAUSED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_8
            Case CPROT_OPEN_DRIVE_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_9
            Case CPROT_CANNOT_FIND_HARD_DRIVE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_10
            Case CPROT_SERVICE_INSTALL_FAILED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_11
            Case CPROT_SERVICE_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_12
            Case CPROT_HARDDRIVE_READ_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_13
            Case CPROT_HARDDRIVE_WRITE_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_14
            Case CPROT_NO_ROOM_FOR_ENTRY
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_15
            Case CPROT_FIND_ENTRY_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_16
            Case CPROT_INTERNET_DLL_NOT_PRESENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_17
            Case CPROT_CANNOT_LOAD_INTERNET_DLL
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_18
            Case CPROT_ERROR_GETTING_UNLOCKING_CODE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_19
            Case CPROT_INVALID_LICENSE_NUMBER
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_20
            Case CPROT_INVALID_INSTALLATION_ID
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_21
            Case CPROT_WRONG_LICENSE_NUMBER
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_22
            Case CPROT_LICENSE_NUMBER_ALREADY_USED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_23
            Case CPROT_CANNOT_ACCESS_WEB_SITE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_24
            Case CPROT_CONCURRENT_USERS_EXCEEDED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_25
            Case CPROT_UNABLE_TO_READ_FROM_MEDIA
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_26
            Case CPROT_UNABLE_TO_WRITE_TO_MEDIA
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_27
            Case CPROT_INVALID_MEDIA_DATA
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_28
            Case CPROT_LICENSE_ALREADY_INSTALLED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_29
            Case CPROT_UNKNOWN_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_30
            Case CPROT_INAPPROPRIATE_FUNCTION_CALL
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_31
            Case CPROT_LICENSE_ALREADY_RETURNED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_32
            Case CPROT_DLL_NOT_CUSTOMIZED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_33
            Case CPROT_UNDEFINED_LICENSE_CONDITION
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_34
            Case CPROT_SUBTRACTION_AMOUNT_GREATER_THAN_USES
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_35
            Case CPROT_USER_IS_CHANGING_DATE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_36
            Case CPROT_NO_DRIVE_PRESENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_37
            Case CPROT_NOT_INITIALIZED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_38
            Case CPROT_DLLNT_MISSING
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_39
            Case CPROT_DLL9X_MISSING
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_40
            Case CPROT_USBDLL9X_MISSING
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_41
            Case CPROT_ASTDLL_MISSING
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_53
            Case CPROT_ASTDLL_VERSION_NOT_CURRENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_54
            Case CPROT_WRITE_DOES_NOT_VERIFY
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_55
            Case CPROT_UNABLE_VERIFY_WRITE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_56
            Case CPROT_FUNCTION_NOT_ALLOWED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_59
            Case CPROT_SERVICE_MISSING
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_63
            Case CPROT_ERROR_GETTING_DISK_SPECIFICATIONS
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_64
            Case CPROT_SERVICE_VERSION_NOT_CURRENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_65
            Case CPROT_CANNOT_CONNECT_TO_INTERNET
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_68
            Case CPROT_LICENSE_NUMBER_NOT_AUTHORIZED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_69
            Case CPROT_ERROR_GETTING_REMOVAL_CODE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_70
            Case CPROT_VMWARE_ENVIRONMENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_71
            Case CPROT_VPC_ENVIRONMENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_72
            Case CPROT_CUSTOMER_REGISTRATION_REQUIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_73
            Case CPROT_PROBLEM_WITH_INTERNET_CONNECTION
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_74
            Case CPROT_CANNOT_CONNECT_TO_WEB_SITE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_75
            Case CPROT_SOCKET_ERROR_1
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_76
            Case CPROT_SOCKET_ERROR_2
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_77
            Case CPROT_CANNOT_SEND_DATA
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_78
            Case CPROT_CANNOT_RECEIVE_DATA
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_79
            Case CPROT_LICENSE_READ_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_80
            Case CPROT_LICENSE_WRITE_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_81
            Case CPROT_MEDIA_INITIALIZED_ON_DRIVE_A
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_82
            Case CPROT_NO_INTERNAL_HARD_DRIVES_FOUND
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_83
            Case CPROT_WRONG_COMPUTER
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_84
            Case CPROT_DLLNT_VERSION_NOT_CURRENT
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_85
            Case CPROT_TABLE_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_86
            Case CPROT_WIN98_OR_ME
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_87
            Case CPROT_DEMO_TIME_EXPIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_88
            Case CPROT_USER_CHANGING_TIME
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_89
            Case CPROT_RETURNED_DATA_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_98
            Case CPROT_COMPUTER_IS_BACKDATED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_99
            Case CPROT_INTERNET_CONNECTION_REQUIRED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_100
            Case CPROT_LICENSE_ACTIVATED_ON_DIFFERENT_COMPUTER
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_101
            Case CPROT_UNLOCK_KEY_NOT_ALLOWED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_102
            Case CPROT_MOVE_LICENSE_NOT_ALLOWED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_103
            Case CPROT_DRIVE_DOES_NOT_READ_RELIABLY
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_107
            Case CPROT_INSUFFICIENT_PERMISSIONS
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_108
            Case CPROT_RAM_FAILURE
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_109
            Case CPROT_REGISTER_TRIAL_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_110
            Case CPROT_TM_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_111
            Case CPROT_CHECK_REGISTRATION_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_112
            Case CPROT_TRANSMISSION_ERROR
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_113
            Case CPROT_LICENSE_TABLE_ALTERED1
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_114
            Case CPROT_LICENSE_TABLE_ALTERED2
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_115
            Case CPROT_LICENSE_TABLE_ALTERED3
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_116
            Case CPROT_LICENSE_MUST_BE_REACTIVATED
                mResult = My.Settings.CA_CPROT_ERROR_RETURN_CODE_117
            Case Else
                mResult = ""
        End Select

        nErrorMessage = mResult
    End Function

End Class
