Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx, read through a ResourceManager.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Option1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _3dMix() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3dMix"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3dBeige() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3dBeige"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3dGreen1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3dGreen1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3dblue1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3dblue1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
