' My.Resources of APPAgibilita: the toolbar images the forms load by name. The .resx holds blank
' placeholders, since the original art is not in the repository.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("APPAgibilita.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Immagine(ByVal Nome As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(Nome), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return Immagine("OK")
            End Get
        End Property

        Friend ReadOnly Property esci() As System.Drawing.Bitmap
            Get
                Return Immagine("esci")
            End Get
        End Property

        Friend ReadOnly Property Save24() As System.Drawing.Bitmap
            Get
                Return Immagine("Save24")
            End Get
        End Property

    End Module

End Namespace
