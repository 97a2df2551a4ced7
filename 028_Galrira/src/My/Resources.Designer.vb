' My.Resources of Galrira: the images the forms, the ribbon and the splash load by name. The .resx holds blank
' placeholders, since the original art is not in the repository.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Galrira.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function Immagine(ByVal Nome As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(Nome), System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property ControlloVoci() As System.Drawing.Bitmap
            Get
                Return Immagine("ControlloVoci")
            End Get
        End Property

        Friend ReadOnly Property Duplica() As System.Drawing.Bitmap
            Get
                Return Immagine("Duplica")
            End Get
        End Property

        Friend ReadOnly Property GE100x() As System.Drawing.Bitmap
            Get
                Return Immagine("GE100x")
            End Get
        End Property

        Friend ReadOnly Property aff_orizzontale1() As System.Drawing.Bitmap
            Get
                Return Immagine("aff_orizzontale1")
            End Get
        End Property

        Friend ReadOnly Property aff_verticale1() As System.Drawing.Bitmap
            Get
                Return Immagine("aff_verticale1")
            End Get
        End Property

        Friend ReadOnly Property alapagwin() As System.Drawing.Bitmap
            Get
                Return Immagine("alapagwin")
            End Get
        End Property

        Friend ReadOnly Property apriFile() As System.Drawing.Bitmap
            Get
                Return Immagine("apriFile")
            End Get
        End Property

        Friend ReadOnly Property apriFile1() As System.Drawing.Bitmap
            Get
                Return Immagine("apriFile1")
            End Get
        End Property

        Friend ReadOnly Property brush() As System.Drawing.Bitmap
            Get
                Return Immagine("brush")
            End Get
        End Property

        Friend ReadOnly Property brush_W10() As System.Drawing.Bitmap
            Get
                Return Immagine("brush_W10")
            End Get
        End Property

        Friend ReadOnly Property brush_black() As System.Drawing.Bitmap
            Get
                Return Immagine("brush_black")
            End Get
        End Property

        Friend ReadOnly Property brush_blue() As System.Drawing.Bitmap
            Get
                Return Immagine("brush_blue")
            End Get
        End Property

        Friend ReadOnly Property brush_grey() As System.Drawing.Bitmap
            Get
                Return Immagine("brush_grey")
            End Get
        End Property

        Friend ReadOnly Property cercaNelCodice() As System.Drawing.Bitmap
            Get
                Return Immagine("cercaNelCodice")
            End Get
        End Property

        Friend ReadOnly Property cercaNelCodice1() As System.Drawing.Bitmap
            Get
                Return Immagine("cercaNelCodice1")
            End Get
        End Property

        Friend ReadOnly Property chiudi() As System.Drawing.Bitmap
            Get
                Return Immagine("chiudi")
            End Get
        End Property

        Friend ReadOnly Property chiudi1() As System.Drawing.Bitmap
            Get
                Return Immagine("chiudi1")
            End Get
        End Property

        Friend ReadOnly Property confronta() As System.Drawing.Bitmap
            Get
                Return Immagine("confronta")
            End Get
        End Property

        Friend ReadOnly Property confronta1() As System.Drawing.Bitmap
            Get
                Return Immagine("confronta1")
            End Get
        End Property

        Friend ReadOnly Property dettaglioVoci() As System.Drawing.Bitmap
            Get
                Return Immagine("dettaglioVoci")
            End Get
        End Property

        Friend ReadOnly Property dettaglioVoci1() As System.Drawing.Bitmap
            Get
                Return Immagine("dettaglioVoci1")
            End Get
        End Property

        Friend ReadOnly Property elencoTestate() As System.Drawing.Bitmap
            Get
                Return Immagine("elencoTestate")
            End Get
        End Property

        Friend ReadOnly Property elencoTestate1() As System.Drawing.Bitmap
            Get
                Return Immagine("elencoTestate1")
            End Get
        End Property

        Friend ReadOnly Property eliminaVoce() As System.Drawing.Bitmap
            Get
                Return Immagine("eliminaVoce")
            End Get
        End Property

        Friend ReadOnly Property eliminaVoce1() As System.Drawing.Bitmap
            Get
                Return Immagine("eliminaVoce1")
            End Get
        End Property

        Friend ReadOnly Property esci2() As System.Drawing.Bitmap
            Get
                Return Immagine("esci2")
            End Get
        End Property

        Friend ReadOnly Property esci3() As System.Drawing.Bitmap
            Get
                Return Immagine("esci3")
            End Get
        End Property

        Friend ReadOnly Property esportaG() As System.Drawing.Bitmap
            Get
                Return Immagine("esportaG")
            End Get
        End Property

        Friend ReadOnly Property esportaG1() As System.Drawing.Bitmap
            Get
                Return Immagine("esportaG1")
            End Get
        End Property

        Friend ReadOnly Property esportaV() As System.Drawing.Bitmap
            Get
                Return Immagine("esportaV")
            End Get
        End Property

        Friend ReadOnly Property esportaV1() As System.Drawing.Bitmap
            Get
                Return Immagine("esportaV1")
            End Get
        End Property

        Friend ReadOnly Property galrira() As System.Drawing.Bitmap
            Get
                Return Immagine("galrira")
            End Get
        End Property

        Friend ReadOnly Property galrira500() As System.Drawing.Bitmap
            Get
                Return Immagine("galrira500")
            End Get
        End Property

        Friend ReadOnly Property gestioneFormule() As System.Drawing.Bitmap
            Get
                Return Immagine("gestioneFormule")
            End Get
        End Property

        Friend ReadOnly Property gestioneFormule1() As System.Drawing.Bitmap
            Get
                Return Immagine("gestioneFormule1")
            End Get
        End Property

        Friend ReadOnly Property green() As System.Drawing.Bitmap
            Get
                Return Immagine("green")
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Return Immagine("help")
            End Get
        End Property

        Friend ReadOnly Property importaG() As System.Drawing.Bitmap
            Get
                Return Immagine("importaG")
            End Get
        End Property

        Friend ReadOnly Property importaG1() As System.Drawing.Bitmap
            Get
                Return Immagine("importaG1")
            End Get
        End Property

        Friend ReadOnly Property importaV() As System.Drawing.Bitmap
            Get
                Return Immagine("importaV")
            End Get
        End Property

        Friend ReadOnly Property importaV1() As System.Drawing.Bitmap
            Get
                Return Immagine("importaV1")
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Return Immagine("info")
            End Get
        End Property

        Friend ReadOnly Property login() As System.Drawing.Bitmap
            Get
                Return Immagine("login")
            End Get
        End Property

        Friend ReadOnly Property logo_fenice2_ombra() As System.Drawing.Bitmap
            Get
                Return Immagine("logo_fenice2_ombra")
            End Get
        End Property

        Friend ReadOnly Property modelloSplash() As System.Drawing.Bitmap
            Get
                Return Immagine("modelloSplash")
            End Get
        End Property

        Friend ReadOnly Property no() As System.Drawing.Bitmap
            Get
                Return Immagine("no")
            End Get
        End Property

        Friend ReadOnly Property no1() As System.Drawing.Bitmap
            Get
                Return Immagine("no1")
            End Get
        End Property

        Friend ReadOnly Property noTutti() As System.Drawing.Bitmap
            Get
                Return Immagine("noTutti")
            End Get
        End Property

        Friend ReadOnly Property nuovaVoce() As System.Drawing.Bitmap
            Get
                Return Immagine("nuovaVoce")
            End Get
        End Property

        Friend ReadOnly Property nuovaVoce1() As System.Drawing.Bitmap
            Get
                Return Immagine("nuovaVoce1")
            End Get
        End Property

        Friend ReadOnly Property red() As System.Drawing.Bitmap
            Get
                Return Immagine("red")
            End Get
        End Property

        Friend ReadOnly Property ricercaParametri() As System.Drawing.Bitmap
            Get
                Return Immagine("ricercaParametri")
            End Get
        End Property

        Friend ReadOnly Property ricercaParametri1() As System.Drawing.Bitmap
            Get
                Return Immagine("ricercaParametri1")
            End Get
        End Property

        Friend ReadOnly Property salva() As System.Drawing.Bitmap
            Get
                Return Immagine("salva")
            End Get
        End Property

        Friend ReadOnly Property salva1() As System.Drawing.Bitmap
            Get
                Return Immagine("salva1")
            End Get
        End Property

        Friend ReadOnly Property salvaSuFile() As System.Drawing.Bitmap
            Get
                Return Immagine("salvaSuFile")
            End Get
        End Property

        Friend ReadOnly Property salvaSuFile1() As System.Drawing.Bitmap
            Get
                Return Immagine("salvaSuFile1")
            End Get
        End Property

        Friend ReadOnly Property si() As System.Drawing.Bitmap
            Get
                Return Immagine("si")
            End Get
        End Property

        Friend ReadOnly Property si1() As System.Drawing.Bitmap
            Get
                Return Immagine("si1")
            End Get
        End Property

        Friend ReadOnly Property siTutti() As System.Drawing.Bitmap
            Get
                Return Immagine("siTutti")
            End Get
        End Property

        Friend ReadOnly Property sostituisciNelCodice() As System.Drawing.Bitmap
            Get
                Return Immagine("sostituisciNelCodice")
            End Get
        End Property

        Friend ReadOnly Property sostituisciNelCodice1() As System.Drawing.Bitmap
            Get
                Return Immagine("sostituisciNelCodice1")
            End Get
        End Property

        Friend ReadOnly Property sovrapposte() As System.Drawing.Bitmap
            Get
                Return Immagine("sovrapposte")
            End Get
        End Property

        Friend ReadOnly Property test13_micro() As System.Drawing.Bitmap
            Get
                Return Immagine("test13_micro")
            End Get
        End Property

        Friend ReadOnly Property test13_nano() As System.Drawing.Bitmap
            Get
                Return Immagine("test13_nano")
            End Get
        End Property

        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Return Immagine("warning")
            End Get
        End Property

        Friend ReadOnly Property yellow() As System.Drawing.Bitmap
            Get
                Return Immagine("yellow")
            End Get
        End Property

    End Module
End Namespace
