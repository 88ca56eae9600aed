Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from the embedded My Project\Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SynoTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property sml_About() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("sml_About"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sml_Close() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("sml_Close"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sml_OpenFolder() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("sml_OpenFolder"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sml_Reset() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("sml_Reset"), Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sml_Resize() As Bitmap
            Get
                Return CType(ResourceManager.GetObject("sml_Resize"), Bitmap)
            End Get
        End Property

    End Module

End Namespace
