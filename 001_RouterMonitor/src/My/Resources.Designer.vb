Namespace My.Resources

    ''' <summary>
    ''' The program's images, from Resources.resx (blank placeholders).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("RouterMonitor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Image(ByVal Name As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(Name), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property _16_FloppyDisk() As System.Drawing.Bitmap
            Get
                Return Image("_16_FloppyDisk")
            End Get
        End Property

        Friend ReadOnly Property _16_Globe() As System.Drawing.Bitmap
            Get
                Return Image("_16_Globe")
            End Get
        End Property

        Friend ReadOnly Property _16_GlobeConnection() As System.Drawing.Bitmap
            Get
                Return Image("_16_GlobeConnection")
            End Get
        End Property

        Friend ReadOnly Property _16_House() As System.Drawing.Bitmap
            Get
                Return Image("_16_House")
            End Get
        End Property

        Friend ReadOnly Property _16_Information() As System.Drawing.Bitmap
            Get
                Return Image("_16_Information")
            End Get
        End Property

        Friend ReadOnly Property _16_Paste() As System.Drawing.Bitmap
            Get
                Return Image("_16_Paste")
            End Get
        End Property

        Friend ReadOnly Property _16_PowerOff() As System.Drawing.Bitmap
            Get
                Return Image("_16_PowerOff")
            End Get
        End Property

        Friend ReadOnly Property _16_Run() As System.Drawing.Bitmap
            Get
                Return Image("_16_Run")
            End Get
        End Property

        Friend ReadOnly Property _48_GlobeConnection() As System.Drawing.Bitmap
            Get
                Return Image("_48_GlobeConnection")
            End Get
        End Property

    End Module

End Namespace
