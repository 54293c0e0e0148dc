Namespace My.Resources

    ''' <summary>
    ''' The program's images, kept in My\Resources.resx (blank placeholders).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("InfiniteMonkeys.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preferences() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("preferences"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
