Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the images in Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Main() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Main"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Over() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Over"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Down"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Selected"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
