Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the images in Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MILK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MILK"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MILK1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MILK1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MILK11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MILK11"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tukue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tukue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Botu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Botu"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
