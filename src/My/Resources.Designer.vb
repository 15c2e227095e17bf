Namespace My.Resources

    ' The slide images of the four patterns, from My/Resources.resx; the art is missing, so each is a blank placeholder.
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SlideLauncherTouch.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property スライド１() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("スライド１"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property スライド１Ｂ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("スライド１Ｂ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property スライド１Ｇ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("スライド１Ｇ"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property スライド中Ｒ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("スライド中Ｒ"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
