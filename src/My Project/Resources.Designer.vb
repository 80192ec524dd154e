Namespace My.Resources

    'The images of Form1's toolbar buttons, read from Resources.resx.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Belledex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property emailbutton12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("emailbutton12", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property buttonplain() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buttonplain", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property starbutton1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("starbutton1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property weathericonbutton() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("weathericonbutton", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reloadbutton1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reloadbutton1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stopbutton11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stopbutton11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newrightarbutton13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("newrightarbutton13", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newleftarbutton11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("newleftarbutton11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
