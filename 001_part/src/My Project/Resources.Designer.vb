Namespace My.Resources
    'A strongly-typed resource module for looking up the images in Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("多功能计算器.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property welcomeing_title() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("welcomeing_title", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property datecac() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("datecac", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graphics() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graphics", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property packageutilities() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("packageutilities", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1260095165_ConvertbotAlt1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1260095165_ConvertbotAlt1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Money_Calculator() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Money_Calculator", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property system_help() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("system_help", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property verb_calculator() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("verb_calculator", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cash_register() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cash_register", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coins() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coins", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adddate() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adddate", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property speratedate() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("speratedate", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property countdown() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("countdown", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
