Namespace My.Resources

    'The project's resources (My Project\Resources.resx). The art is missing: every image is one
    'blank placeholder and both sounds are one short silent wav.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SimpleFileEncryptor.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Comprimidos_ZIP() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Comprimidos_ZIP", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Keyboard_ico10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Keyboard_ico10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _07_loading_cycle_transparent() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_07_loading_cycle_transparent", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1t() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1t", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property addfile() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("addfile", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property encrypted() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("encrypted", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property facebook() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("facebook", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_lock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_lock", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_about_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_about_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pause", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smallTS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("smallTS", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property social_paypal() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("social_paypal", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_ico3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_ico3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property system_help_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("system_help_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property system_software_update_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("system_software_update_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tswebcover_640480crop() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tswebcover_640480crop", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property twitter() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("twitter", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unlock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unlock", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user_home() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user_home", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property youtube() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("youtube", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property success() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("success", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _Error() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_Error", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
