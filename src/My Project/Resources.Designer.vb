' The program's images and icon (Resources.resx), read through My.Resources.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("VALNOTRA.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property VALNOTRA() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("VALNOTRA"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Italiano16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Italiano16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Italiano32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Italiano32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Inglese16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Inglese16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Inglese32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Inglese32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Polacco16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Polacco16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Polacco32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Polacco32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tedesco16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tedesco16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tedesco32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tedesco32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_Blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_Blue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_Silver() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_Silver"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_Black"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_DarkOrange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_DarkOrange"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_DarkPurple() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_DarkPurple"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_DarkBlue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_DarkBlue"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_System() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_System"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tema_Professional() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tema_Professional"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Porta_COM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Porta_COM"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Remote() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remote"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
