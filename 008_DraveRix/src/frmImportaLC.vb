' Shows a modal dialog that imports a label copy from a PDF. The PDF's text is extracted and
' parsed into an album using the chosen registration date, a JSON copy is written next to the
' source file, and the album is then stored in the database. Init fills the shared Parametri with
' the connection string and user id before the form opens, and ImportaDati reads both. The button
' bar sends Importa to ImportaLabelCopy, which calls ImportaDati only when extraction, parsing and
' export all succeed. Rows are inserted only where no matching row is found, and all inserts are
' committed by a single SaveChanges.
Imports System.IO
Imports BrisaLia.Models
Imports FeniceUCCore
Imports LabelCopyParser.Core.Interfaces
Imports LabelCopyParser.Core.Models
Imports PdfTextExtractor.PdfPig
Imports UniversalLabelCopyParser.Parser

Public Class frmImportaLC
    ''' <summary>
    ''' These values are the button ids given to Configura, and Pulsantiera_TastoPremuto compares
    ''' against them, so both places must keep the same numbers.
    ''' </summary>
    Private Enum E_Pulsanti
        Importa = 1
        Chiudi = 2
    End Enum

    Private Parametri As Variabili.SParametri

    ''' <summary>
    ''' ShowDialog blocks until the form closes, so Parametri is already filled when Load and the
    ''' import handlers run.
    ''' </summary>
    Public Sub Init(ConnStringZalsanix As String, IDUtente As Integer)
        With Parametri
            .ConnStringZalsaNix = ConnStringZalsanix
            .IDUtente = IDUtente
        End With
        Me.ShowDialog()
    End Sub

    Private Sub frmImportaLC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lwButtonProperty As New List(Of clsButtonProperty)(New clsButtonProperty() {New clsButtonProperty(E_Pulsanti.Importa, "Importa", E_ButtonProperties.TESTO, Nothing, "Importa", "Importa i dati della LC selezionata"),
                                                                                        New clsButtonProperty(E_Pulsanti.Chiudi, "Chiudi", E_ButtonProperties.TESTO, Nothing, "Chiudi", "Chiude la finestra")})
        Me.Pulsantiera.Configura(lwButtonProperty, 112, 0, 51)
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case E_Pulsanti.Importa
                ImportaLabelCopy()
            Case E_Pulsanti.Chiudi
                Me.Close()
        End Select
    End Sub

    Private Sub btnSelezionaFile_Click(sender As Object, e As EventArgs) Handles btnSelezionaFile.Click
        Dim openFileDialog As New OpenFileDialog()
        ' The filter also offers JSON and any file type, but ImportaLabelCopy always hands the
        ' chosen path to the PDF text extractor.
        openFileDialog.Filter = "File PDF (*.pdf)|*.pdf|File JSON (*.json)|*.json|Tutti i file (*.*)|*.*"
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim scelta As String = openFileDialog.FileName

            ' If the chosen path does not exist, the text box keeps its previous value.
            If File.Exists(scelta) Then
                txtNomeFile.Text = scelta
            End If
        End If
    End Sub

    Private Sub ImportaLabelCopy()
        Dim output As String = String.Empty
        Dim nomeFilePDF = Me.txtNomeFile.Text
        ' The JSON path is the source path with its extension replaced, so C:\lc\A1.pdf gives
        ' C:\lc\A1.json in the same folder.
        output = Path.ChangeExtension(nomeFilePDF, ".json")

        Dim pdfReader As IPdfTextExtractor = New PdfPigTextExtractor()
        Dim parser As ILabelCopyParser = New UniversalLabelCopyParser()
        Dim exporter As IJsonExporter = New JsonExporter()

        ' Extraction, parsing and export run outside the Try in ImportaDati, so their errors are
        ' shown by the message here.
        Dim album As Album
        Try
            Dim content = pdfReader.Extract(nomeFilePDF)
            album = parser.Parse(content, Me.DTRegistrazione.Testo)
            exporter.Export(album, output)
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio($"{ex.Message} in ImportaLabelCopy", MsgBoxStyle.Exclamation, "")
            Return
        End Try

        ' This line is reached only after the Try has assigned album, because the Catch returns.
        Me.ImportaDati(album)
    End Sub
    Private Sub ImportaDati(album As Album)


        Try

            ' Unless the checkbox is ticked, a track is imported only when its ISRC starts with
            ' this five-character prefix. For example, ITUM71900012 gives ITUM7, which matches.
            Dim listaEtichette = {"ITUM7"}.ToList()

            Using ctx As New BrisaLia.QUARETROZalsaNixContext(Me.Parametri.ConnStringZalsaNix)

                ' The label copy is matched on its catalog number. A new row is only added to the
                ' context here and is written later by SaveChanges.
                Dim lc = ctx.LabelCopies.FirstOrDefault(Function(x) x.CodLabelCopy.Equals(album.Metadata.CatalogNumber))
                If IsNothing(lc) Then
                    Dim NuovaLC As New BrisaLia.Models.LabelCopy

                    NuovaLC.CodLabelCopy = album.Metadata.CatalogNumber
                    NuovaLC.Titolo = album.Metadata.Title
                    NuovaLC.Data = album.Metadata.RegistrationDate
                    NuovaLC.DataModifica = Now
                    NuovaLC.TipoAcquisizione = "Importato"
                    NuovaLC.Idutente = Me.Parametri.IDUtente

                    ctx.LabelCopies.Add(NuovaLC)
                End If

                ' The history row is matched on the catalog number plus a period whose start and
                ' end both equal the registration date. Re-importing the same album with the same
                ' date therefore adds no second row.
                Dim sb = ctx.StoricoBranis.FirstOrDefault(Function(x) x.CodLabelCopy.Equals(album.Metadata.CatalogNumber) And x.PeriodoDal = album.Metadata.RegistrationDate And x.PeriodoAl = album.Metadata.RegistrationDate)

                If IsNothing(sb) Then
                    Dim NuovoStoricoBrano As New BrisaLia.Models.StoricoBrani

                    With NuovoStoricoBrano

                        .DataInserimento = Now.Date
                        .Quantita = 0
                        .PeriodoDal = album.Metadata.RegistrationDate
                        .PeriodoAl = album.Metadata.RegistrationDate
                        .CodLabelCopy = album.Metadata.CatalogNumber

                    End With

                    ctx.StoricoBranis.Add(NuovoStoricoBrano)
                End If

                For Each t In album.Tracks
                    ' The checkbox is tested first, so Substring runs only when it is not
                    ' ticked. An ISRC shorter than five characters then throws here, and the Catch
                    ' reports it before SaveChanges, so nothing from this album is written.
                    If Me.chkImportaTutti.Checked OrElse listaEtichette.Contains(t.ISRC.Substring(0, 5)) Then
                        Dim b = ctx.Branis.FirstOrDefault(Function(x) x.Isrc.Equals(t.ISRC))
                        If IsNothing(b) Then
                            Dim NuovoBrano As New BrisaLia.Models.Brani

                            NuovoBrano.Isrc = t.ISRC
                            NuovoBrano.Data = album.Metadata.RegistrationDate
                            NuovoBrano.Titolo = t.Title
                            NuovoBrano.IgnoraElaborazione = False
                            NuovoBrano.DataModifica = Now
                            NuovoBrano.TipoAcquisizione = "Importato"
                            NuovoBrano.Idutente = Me.Parametri.IDUtente

                            ctx.Branis.Add(NuovoBrano)
                        End If

                        ' Each imported track gets one link row between the catalog number and its
                        ' ISRC, whether or not the track itself already existed.
                        Dim lcb = ctx.LabelCopyBranis.FirstOrDefault(Function(x) x.CodLabelCopy.Equals(album.Metadata.CatalogNumber) And x.Isrc.Equals(t.ISRC))
                        If IsNothing(lcb) Then
                            Dim NuovaLCBrano As New BrisaLia.Models.LabelCopyBrani

                            NuovaLCBrano.CodLabelCopy = album.Metadata.CatalogNumber
                            NuovaLCBrano.Isrc = t.ISRC

                            ctx.LabelCopyBranis.Add(NuovaLCBrano)
                        End If
                    End If
                Next

                ' This single save commits the label copy, the history row, the tracks and the
                ' links together. If it throws, the Catch reports the error and the success
                ' message is never shown.
                ctx.SaveChanges()
                GestioneMessaggi.FinestraMessaggio("Importazione avvenuta con successo!", MsgBoxStyle.Information, "")
            End Using

        Catch ex As Exception
            ' The message names the method so the user can tell a database failure from an
            ' extraction failure, and the form stays open for another attempt.
            GestioneMessaggi.FinestraMessaggio($"{ex.Message} in ImportaDati", MsgBoxStyle.Exclamation, "")

        End Try


    End Sub


End Class
