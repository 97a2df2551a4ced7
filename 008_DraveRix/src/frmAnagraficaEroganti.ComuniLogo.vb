' Lets the user edit a provider's master data on a Windows form: fill address fields from a
' municipality lookup, force the duplication version, switch the layout section by record type and
' load or remove a logo. Double-clicking any address field opens frmTabComuni, seeded with that
' field's current text. The chosen municipality is kept in mComune. After the user confirms,
' ImpostaValoriComune copies it into the whole field group the clicked control belongs to.
' ModificaControllo writes each value and tints the control with the "modified" background colour.
Imports System.Runtime.Serialization.DataContractSerializer
Imports SyriVio
Imports EvmeLin
Imports EvmeLin.ReturnType

Imports FeniceUCCore
Imports System.Transactions
Imports SyriVio.Models
Imports Variabili
Imports EvmeLin.Classi
Imports System.Drawing.Imaging
Imports EvmeLin.Models
Imports Microsoft.EntityFrameworkCore
Imports System.IO

Partial Public Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi = 2
        Nuovo = 3
        Elimina = 4
        Duplica = 5
    End Enum

    ''' <summary>
    ''' Parameterless callback signature, so a subscriber learns only that the form closed, not how.
    ''' </summary>
    Public Delegate Sub FormChiusaEventHandler()

    Private Sub btnForza_TastoPremuto() Handles btnForza.TastoPremuto
        ' Asks for confirmation first, because both the version field and its date are
        ' overwritten.
        If FeniceUCCore.GestioneMessaggi.FinestraMessaggio($"Si desidera veramente forzare la versione e la data della duplicazione automatica?{vbNewLine}
                                                Verrà impostata l'ultima versione disponibile nella ditta base.", vbQuestion + vbYesNo, Me.Text).TastoPremuto = vbYes Then

            Dim Versione As String = String.Empty
            ' Any error in the query falls into the empty Catch, which leaves both fields as they
            ' were and shows no message.
            Try
                Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                    ' The filter is fixed to erogante code 1 rather than Parametri.CodErogante,
                    ' and ordering by Id descending with FirstOrDefault takes the Versione of the
                    ' most recently inserted row.
                    Versione = (From x In db.ZTabDupliches
                               Where x.CodErogante = 1
                                Order By x.Id Descending
                               Select VersioneDup = x.Versione
                               ).FirstOrDefault
                End Using
                ' With no matching row Versione is Nothing and the field becomes just "001"; a
                ' stored version "23" would give "00123".
                Me.TXs07.Testo = $"001{Versione}"
                Me.TXd07.Testo = Now
            Catch ex As Exception
            End Try
        End If
    End Sub

    'Gestione comuni
    Private Sub InserisciDatiComune(sender As Object, e As EventArgs) Handles TXCona.txtDoubleClick, TXs22.txtDoubleClick, TNCoap.txtDoubleClick, TXProv.txtDoubleClick, TXComu.txtDoubleClick,
        TXs32.txtDoubleClick, TNCapl.txtDoubleClick, TXProl.txtDoubleClick, TXComl.txtDoubleClick, TXs31.txtDoubleClick, TNCapf.txtDoubleClick, TXProf.txtDoubleClick, TXComf.txtDoubleClick, TXPrna.txtDoubleClick, TXPnlr.txtDoubleClick,
        TXCnlr.txtDoubleClick, TNCplr.txtDoubleClick, TXPrlr.txtDoubleClick, TXCrlr.txtDoubleClick

        ' When the sender's Tag matches none of the four cases below, Tipo stays at the enum's
        ' default value and the lookup still opens.
        Dim Tipo As frmTabComuni.ETipoRicerca

        Dim FormTabComune As New frmTabComuni

        Try
            Dim Rc As RsComuniQ

            ' The Tag is lowered, so the match ignores case; a control with no Tag throws here and
            ' the empty Catch silently skips the lookup.
            Select Case sender.tag.ToString.ToLower
                Case "comune"
                    Tipo = frmTabComuni.ETipoRicerca.Comune
                Case "provincia"
                    Tipo = frmTabComuni.ETipoRicerca.Provincia
                Case "codice"
                    Tipo = frmTabComuni.ETipoRicerca.Codice
                Case "cap"
                    Tipo = frmTabComuni.ETipoRicerca.CAP
            End Select

            ' Seeds the lookup with the clicked field's current text, with Nz turning a missing
            ' value into an empty string; the call returns Nothing when no municipality is chosen.
            Rc = FormTabComune.Init(Nz(PrelevaValoriComune(sender.name), "", True), Parametri.CodErogante, Parametri.ConnStringLav, Parametri.ConnStringGen, True, Tipo)

            ' mComune is assigned before the null check, so a cancelled lookup also clears the
            ' previous selection.
            mComune = Rc

            If Not IsNothing(Rc) Then
                Dim Titolo As String = $"Confermi inserimento dati?{vbNewLine} 
                       - Comune: {mComune.Comune}{vbNewLine}
                       - Provincia: {mComune.Provincia}{vbNewLine}
                       - CAP: {mComune.Cap}{vbNewLine}
                       - COD: {mComune.Codice}"


                If FeniceUCCore.GestioneMessaggi.FinestraMessaggio(Titolo, vbQuestion + vbYesNo, Me.Text).TastoPremuto = vbYes Then
                    ' Passes the control name so that every field in the clicked field's group is
                    ' filled, not only the one that was double-clicked.
                    ImpostaValoriComune(sender.name)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps a control name to that control's text; a name not listed returns the empty string it
    ''' was initialised with.
    ''' </summary>
    Private Function PrelevaValoriComune(sender As String) As String
        Dim Valore As String = String.Empty
        Try
            Select Case sender
                Case "TXCona"
                    Valore = TXCona.Testo
                Case "TXPrna"
                    Valore = TXPrna.Testo
                Case "TXComu"
                    Valore = TXComu.Testo
                Case "TXProv"
                    Valore = TXProv.Testo
                Case "TNCoap"
                    Valore = TNCoap.Testo
                Case "TXs22"
                    Valore = TXs22.Testo

                Case "TXComf"
                    Valore = TXComf.Testo
                Case "TXProf"
                    Valore = TXProf.Testo
                Case "TNCapf"
                    Valore = TNCapf.Testo
                Case "TXs31"
                    Valore = TXs31.Testo

                Case "TXComl"
                    Valore = TXComl.Testo
                Case "TXProl"
                    Valore = TXProl.Testo
                Case "TNCapl"
                    Valore = TNCapl.Testo
                Case "TXs32"
                    Valore = TXs32.Testo

                Case "TXCnlr"
                    Valore = TXCnlr.Testo
                Case "TXPnlr"
                    Valore = TXPnlr.Testo

                Case "TXCrlr"
                    Valore = TXCrlr.Testo
                Case "TXPrlr"
                    Valore = TXPrlr.Testo
                Case "TNCplr"
                    Valore = TNCplr.Testo
            End Select

        Catch ex As Exception
            GestisciErrore(ex, "ImpostaValoriComune")
        End Try

        Return Valore
    End Function


    ''' <summary>
    ''' Requires mComune to be non-Nothing, because every branch reads its properties; a
    ''' NullReferenceException would be caught and passed to GestisciErrore.
    ''' </summary>
    Private Sub ImpostaValoriComune(sender As String)
        Try
            ' Both the name and each case label are lowered, so the match ignores case, unlike the
            ' direct comparison in PrelevaValoriComune.
            Select Case sender.ToLower
                ' This pair, like TXCnlr/TXPnlr, receives only the municipality and province, with
                ' no postcode or code field.
                Case "TXCona".ToLower, "TXPrna".ToLower
                    ModificaControllo(TXCona, mComune.Comune)
                    ModificaControllo(TXPrna, mComune.Provincia)
                Case "TXComu".ToLower, "TXProv".ToLower, "TNCoap".ToLower, "TXs22".ToLower
                    ModificaControllo(TXComu, mComune.Comune)
                    ModificaControllo(TXProv, mComune.Provincia)
                    ModificaControllo(TXs22, mComune.Codice)
                    ModificaControllo(TNCoap, mComune.Cap)
                Case "TXComf".ToLower, "TXProf".ToLower, "TNCapf".ToLower, "TXs31".ToLower
                    ModificaControllo(TXComf, mComune.Comune)
                    ModificaControllo(TXProf, mComune.Provincia)
                    ModificaControllo(TXs31, mComune.Codice)
                    ModificaControllo(TNCapf, mComune.Cap)
                Case "TXComl".ToLower, "TXProl".ToLower, "TNCapl".ToLower, "TXs32".ToLower
                    ModificaControllo(TXComl, mComune.Comune)
                    ModificaControllo(TXProl, mComune.Provincia)
                    ModificaControllo(TXs32, mComune.Codice)
                    ModificaControllo(TNCapl, mComune.Cap)
                Case "TXCnlr".ToLower, "TXPnlr".ToLower
                    ModificaControllo(TXCnlr, mComune.Comune)
                    ModificaControllo(TXPnlr, mComune.Provincia)
                ' This group takes the postcode but has no code field, so mComune.Codice is not
                ' written.
                Case "TXCrlr".ToLower, "TXPrlr".ToLower, "TNCplr".ToLower
                    ModificaControllo(TXCrlr, mComune.Comune)
                    ModificaControllo(TXPrlr, mComune.Provincia)
                    ModificaControllo(TNCplr, mComune.Cap)
            End Select
        Catch ex As Exception
            GestisciErrore(ex, "ImpostaValoriComune")
        End Try

    End Sub

    ''' <summary>
    ''' Late-bound: the target must expose Testo and BackColor members, otherwise a runtime
    ''' member-missing exception is thrown.
    ''' </summary>
    Private Sub ModificaControllo(Controllo As Object, Valore As String)
        Controllo.testo = Valore
        Controllo.backcolor = FeniceUCCore.clsControlliInput.GlobBackColorModified
    End Sub


    Private Sub CBTipoTracciato_SelectedValueChanged(sender As Object, e As EventArgs) Handles CBTipoTracciato.SelectedValueChanged

        ' Record type 14 shows the absence-parameters box and enlarges the layout group from 50 to
        ' 356 pixels to make room for it; any other value hides the box again.
        Me.GBParametriAssenze.Visible = CBTipoTracciato.SelectedValue = 14
        Me.GBTracciati.Height = IIf(CBTipoTracciato.SelectedValue = 14, 356, 50)
    End Sub


    Private Sub btnLogoCarica_Click(sender As Object, e As EventArgs) Handles btnLogoCarica.Click
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Immagini|*.jpg;*.jpeg;*.png;*.bmp"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim imgBytes As Byte() = File.ReadAllBytes(ofd.FileName)
                ' The raw file bytes are stored unchanged, so the logo keeps its original format
                ' rather than being re-encoded.
                ListaDati(0).Logo = imgBytes

                ' Visualizza nel PictureBox
                Using ms As New MemoryStream(imgBytes)
                    Using img As Image = Image.FromStream(ms)
                        ' A Bitmap copy is shown because an Image from FromStream needs its stream
                        ' kept open; the copy lets both the stream and the decoded image be
                        ' disposed.
                        PictureBox1.Image = New Bitmap(img)
                    End Using
                End Using
            End If
        End Using
    End Sub

    Private Sub btnLogoElimina_Click(sender As Object, e As EventArgs) Handles btnLogoElimina.Click
        ' The logo data is cleared only when the picture box currently shows an image.
        If PictureBox1.Image IsNot Nothing Then
            ' Disposing frees the bitmap's GDI resources before the reference is dropped.
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ListaDati(0).Logo = Nothing
        End If
    End Sub

    Private Sub TNs27_DoubleClick(sender As Object, e As EventArgs) Handles TNs27.txtDoubleClick
        ' Double-clicking sets the value to "S" and marks the field as modified.
        ModificaControllo(TNs27, "S")
    End Sub
End Class
