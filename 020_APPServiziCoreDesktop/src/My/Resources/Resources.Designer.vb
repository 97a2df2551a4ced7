' My.Resources of APPServiziCoreDesktop: the two images the program's progress windows and splash use
' (blank placeholders in My/Resources/Resources.resx).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("APPServiziCoreDesktop.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Splash"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leadpagesLogoBRAVOLIN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("leadpagesLogoBRAVOLIN"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
