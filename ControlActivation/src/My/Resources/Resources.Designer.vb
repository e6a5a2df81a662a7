Namespace My.Resources

    ''' <summary>
    ''' The images of My/Resources/Resources.resx: the progress animation, the licensing logo and
    ''' the tick shown next to an activated purchase.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ControlActivation.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ajax_loader1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ajax_loader1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nal_licensing_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nal_licensing_logo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning_icons_tick44() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("warning_icons_tick44", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
