Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("QuavoRix.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property back_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("back_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property background_form_dark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background_form_dark", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BC004() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BC004", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BLYellowRed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BLYellowRed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property carbbg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("carbbg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DebubCover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DebubCover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dialog_warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dialog_warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DVR_Header() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DVR_Header", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DVRbackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DVRbackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DVRMenuHeader() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DVRMenuHeader", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dwnbtn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dwnbtn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ElvisChoice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ElvisChoice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fastforward() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fastforward", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HD_Bar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HD_Bar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HD_Deals2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HD_Deals2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HD_Time_clock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HD_Time_clock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HDTVLoadingInfoMessage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDTVLoadingInfoMessage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HunchDVRSymbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HunchDVRSymbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockOffPPV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LockOffPPV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mainmenu_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mp4_poster() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp4_poster", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MythTvBackgroudImg_Remote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MythTvBackgroudImg_Remote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MyTimeLineBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MyTimeLineBack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property npr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("npr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("play", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pleaseBePatient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pleaseBePatient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PPVUNAX() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PPVUNAX", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rating() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rating", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property record_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("record_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property record_type_CellList() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("record_type_CellList", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reminder_icon_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reminder_icon_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rewind() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rewind", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selected_popup_text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selected_popup_text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selected_popup_text_more() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("selected_popup_text_more", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property timeline_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timeline_red", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property timelinewindowbackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timelinewindowbackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TimeTile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TimeTile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TVLowLockBattery2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TVLowLockBattery2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property upbtn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("upbtn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpperHeader() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UpperHeader", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vivid_gradient() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vivid_gradient", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WarningScreenBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WarningScreenBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property watch_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("watch_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WMCTVHD_Splash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WMCTVHD_Splash", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _description_Name() As String
            Get
                Return ResourceManager.GetString("_description_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _end_Name() As String
            Get
                Return ResourceManager.GetString("_end_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _end_Text() As String
            Get
                Return ResourceManager.GetString("_end_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _mediaart_Name() As String
            Get
                Return ResourceManager.GetString("_mediaart_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _start_Name() As String
            Get
                Return ResourceManager.GetString("_start_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _start_Text() As String
            Get
                Return ResourceManager.GetString("_start_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property btn_play_Name() As String
            Get
                Return ResourceManager.GetString("btn_play_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property btn_mainmenu_Name() As String
            Get
                Return ResourceManager.GetString("btn_mainmenu_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property btn_delete_Name() As String
            Get
                Return ResourceManager.GetString("btn_delete_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property btn_companion_Name() As String
            Get
                Return ResourceManager.GetString("btn_companion_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property COMPANION() As String
            Get
                Return ResourceManager.GetString("COMPANION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DiskArray_Name() As String
            Get
                Return ResourceManager.GetString("DiskArray_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DisplayTime() As String
            Get
                Return ResourceManager.GetString("DisplayTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DisplayTuner() As String
            Get
                Return ResourceManager.GetString("DisplayTuner", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_GO_MENU_COMPANION() As String
            Get
                Return ResourceManager.GetString("DVR_GO_MENU_COMPANION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_GO_MENU_DOWN() As String
            Get
                Return ResourceManager.GetString("DVR_GO_MENU_DOWN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_GO_MENU_SELECT() As String
            Get
                Return ResourceManager.GetString("DVR_GO_MENU_SELECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_GO_MENU_UP() As String
            Get
                Return ResourceManager.GetString("DVR_GO_MENU_UP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_Header_Name() As String
            Get
                Return ResourceManager.GetString("DVR_Header_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_MAIN_MENU() As String
            Get
                Return ResourceManager.GetString("DVR_MAIN_MENU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVRGO_Form() As String
            Get
                Return ResourceManager.GetString("DVRGO_Form", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVRGOFrame_Name() As String
            Get
                Return ResourceManager.GetString("DVRGOFrame_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVRGoMenu_Name() As String
            Get
                Return ResourceManager.GetString("DVRGoMenu_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FONT_GROTESQUE_BOLD() As String
            Get
                Return ResourceManager.GetString("FONT_GROTESQUE_BOLD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FONT_GROTESQUE_DEMI() As String
            Get
                Return ResourceManager.GetString("FONT_GROTESQUE_DEMI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FontSetupMain() As String
            Get
                Return ResourceManager.GetString("FontSetupMain", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_PLAY() As String
            Get
                Return ResourceManager.GetString("DVR_PLAY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lbl_sponsor() As String
            Get
                Return ResourceManager.GetString("lbl_sponsor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOADING() As String
            Get
                Return ResourceManager.GetString("LOADING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property replace() As String
            Get
                Return ResourceManager.GetString("replace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SDS_HTTP_URL() As String
            Get
                Return ResourceManager.GetString("SDS_HTTP_URL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SENDFILE_LATEST_APP_VERSION() As String
            Get
                Return ResourceManager.GetString("SENDFILE_LATEST_APP_VERSION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property site_works() As String
            Get
                Return ResourceManager.GetString("site_works", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVR_DELETE() As String
            Get
                Return ResourceManager.GetString("DVR_DELETE", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
