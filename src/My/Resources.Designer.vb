Namespace My.Resources

    'Imágenes de la aplicación (My\Resources.resx).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("FilaVirtual_videos.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property database_gear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_gear"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _error() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("error"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property layout3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("layout3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property color_wheel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("color_wheel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
