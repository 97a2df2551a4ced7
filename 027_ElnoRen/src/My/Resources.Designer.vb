' My.Resources of ElnoRen: the images the controls load (blank placeholders in Resources.resx).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ElnoRen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Nuova_Ape_dx() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nuova_Ape_dx"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Nuova_Ape_sx() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Nuova_Ape_sx"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zahnrad_05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zahnrad_05"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_gray() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_gray"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_green"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_red"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_zenlaRio_small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_zenlaRio_small"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property money() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("money"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property test12_micro() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("test12_micro"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msgFail() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msgFail"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msgInfo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msgInfo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msgQuestion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msgQuestion"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property msgWarning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("msgWarning"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
