' My.Resources of FeniceUC: the images the forms and toolbars load by name. The .resx holds blank
' placeholders, since the original art is not in the repository.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FeniceUC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Immagine(ByVal Nome As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(Nome), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property OK24() As System.Drawing.Bitmap
            Get
                Return Immagine("OK24")
            End Get
        End Property

        Friend ReadOnly Property Cancel24() As System.Drawing.Bitmap
            Get
                Return Immagine("Cancel24")
            End Get
        End Property

        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Return Immagine("cancel")
            End Get
        End Property

        Friend ReadOnly Property exclamation() As System.Drawing.Bitmap
            Get
                Return Immagine("exclamation")
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return Immagine("help")
            End Get
        End Property

        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Return Immagine("information")
            End Get
        End Property
    End Module
End Namespace
