Namespace My.Resources

    ''' <summary>
    ''' The program's pictures, from Resources.resx. Each property returns a new Bitmap.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ClickoMatic.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property busy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("busy"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property computergirl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("computergirl"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Garfield() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Garfield"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hallowpc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hallowpc"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SquareAni() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SquareAni"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoldAni() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GoldAni"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BlueAni() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BlueAni"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WeirdAni() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WeirdAni"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
