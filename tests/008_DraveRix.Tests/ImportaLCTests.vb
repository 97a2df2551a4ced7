Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports DraveRix
Imports FeniceUCCore
Imports TestSupport
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer
Imports Xunit

''' <summary>
''' Drives frmImportaLC end to end: a PDF is built on the fly, the form's fields are filled and its
''' buttons pressed, and the import is then checked in the APWZalsaNix tables.
''' </summary>
Public Class ImportaLCTests

    ''' <summary>
    ''' The form's Init and every check read back use this one database.
    ''' </summary>
    Private ReadOnly csZal As String = SqlStandIn.Shared.ConnectionString("APWZalsaNix")

    ''' <summary>
    ''' A one-page label copy: album data and two tracks, one of the imported label (ISRC ITUM7...) and one not.
    ''' </summary>
    Private Shared Function CreaLabelCopy(Optional ByVal Righe() As String = Nothing) As String
        ' The default lines give one ISRC starting with ITUM7 and one starting with GB, so the
        ' test can see one track kept and one left out.
        If Righe Is Nothing Then Righe = {"Artist: I PROVA", "Title: ALBUM DI PROVA", "Catalog Number: LC0815", "UPC 8000000000001 -",
                     "1. Prima Canzone 0:03:21 ISRC: ITUM72400001 -", "2. Seconda Canzone 0:02:10 ISRC: GBAAA2400002 -"}
        Dim Builder As New PdfDocumentBuilder
        Dim Pagina = Builder.AddPage(PageSize.A4)
        Dim Font = Builder.AddStandard14Font(Standard14Font.Helvetica)
        For i As Integer = 0 To Righe.Length - 1
            Pagina.AddText(Righe(i), 11, New UglyToad.PdfPig.Core.PdfPoint(40, 780 - i * 20), Font)
        Next
        ' A new Guid in the name keeps runs from sharing a file; the caller deletes the file.
        Dim NomeFile = Path.Combine(Path.GetTempPath(), "LC0815_" & Guid.NewGuid.ToString("N") & ".pdf")
        File.WriteAllBytes(NomeFile, Builder.Build())
        Return NomeFile
    End Function

    <Fact>
    Public Sub Importa_InserisceLabelCopyStoricoEBraniDellEtichetta()
        ' Italian culture on the thread matches the dd/MM/yyyy date typed into the form.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Dim NomeFile = CreaLabelCopy()
        Dim Messaggi As New List(Of String)
        ' Only frmMsgBox windows are answered; Tag marks one as handled so the next tick skips it
        ' while it is closing.
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      For Each m In Application.OpenForms.OfType(Of frmMsgBox).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList
                                          m.Tag = "risposto"
                                          Messaggi.Add(Trova(Of TextBox)(m, "txMex").Text)
                                          ' The press is queued with BeginInvoke so it runs from
                                          ' the message loop and not inside Tick.
                                          m.BeginInvoke(Sub() Premi(Trova(Of Control)(m, "cmd_1")))
                                      Next
                                  End Sub
        Risposte.Start()
        Try
            Using f As New frmImportaLC
                ' The user's steps run in Shown, once Init has put the form on screen: the file
                ' name and date are filled first, then cmd_1 and cmd_2 are pressed in that order.
                AddHandler f.Shown, Sub()
                                        Trova(Of TextBox)(f, "txtNomeFile").Text = NomeFile
                                        Primo(Of ucDT)(f).Testo = "01/03/2025"
                                        Dim Tasti = Trova(Of Control)(f, "Pulsantiera")
                                        Premi(Trova(Of Control)(Tasti, "cmd_1"))
                                        Premi(Trova(Of Control)(Tasti, "cmd_2"))
                                    End Sub
                f.Init(csZal, 7)
            End Using
        Finally
            ' In Finally so the timer stops and the temporary PDF is deleted even when the import
            ' throws.
            Risposte.Stop()
            File.Delete(NomeFile)
        End Try

        ' Exactly one message, the success one, is expected; any warning box would add an entry.
        Assert.Equal({"Importazione avvenuta con successo!"}, Messaggi)
        Assert.Equal("ALBUM DI PROVA", CStr(Leggi(csZal, "SELECT Titolo FROM LabelCopy WHERE CodLabelCopy = 'LC0815'")))
        ' Only one history row is expected for the label copy.
        Assert.Equal(1, CInt(Leggi(csZal, "SELECT COUNT(*) FROM StoricoBrani WHERE CodLabelCopy = 'LC0815'")))
        ' The title is the text between the track number and the duration.
        Assert.Equal("Prima Canzone", CStr(Leggi(csZal, "SELECT Titolo FROM Brani WHERE Isrc = 'ITUM72400001'")))
        ' GBAAA2400002 lacks the label prefix, so it gets no Brani row.
        Assert.Equal(0, CInt(Leggi(csZal, "SELECT COUNT(*) FROM Brani WHERE Isrc = 'GBAAA2400002'")))
        ' The link table holds the ITUM7 track of LC0815.
        Assert.Equal("ITUM72400001", CStr(Leggi(csZal, "SELECT Isrc FROM LabelCopyBrani WHERE CodLabelCopy = 'LC0815'")))
    End Sub

    ' With "import all" ticked no label prefix is read, so an ISRC shorter than one is imported too.
    <Fact>
    Public Sub ImportaTutti_ImportaAncheUnIsrcPiuCortoDelPrefisso()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        Dim NomeFile = CreaLabelCopy({"Artist: I PROVA", "Title: ALBUM CORTO", "Catalog Number: LC0816", "UPC 8000000000002 -",
                                      "1. Canzone Breve 0:01:05 ISRC: AB12 -"})
        Dim Messaggi As New List(Of String)
        Dim Risposte As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Risposte.Tick, Sub()
                                      For Each m In Application.OpenForms.OfType(Of frmMsgBox).Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList
                                          m.Tag = "risposto"
                                          Messaggi.Add(Trova(Of TextBox)(m, "txMex").Text)
                                          m.BeginInvoke(Sub() Premi(Trova(Of Control)(m, "cmd_1")))
                                      Next
                                  End Sub
        Risposte.Start()
        Try
            Using f As New frmImportaLC
                AddHandler f.Shown, Sub()
                                        Trova(Of TextBox)(f, "txtNomeFile").Text = NomeFile
                                        Primo(Of ucDT)(f).Testo = "01/03/2025"
                                        ' The box is ticked before the buttons are pressed, so the
                                        ' import already sees it.
                                        Trova(Of CheckBox)(f, "chkImportaTutti").Checked = True
                                        Dim Tasti = Trova(Of Control)(f, "Pulsantiera")
                                        Premi(Trova(Of Control)(Tasti, "cmd_1"))
                                        Premi(Trova(Of Control)(Tasti, "cmd_2"))
                                    End Sub
                f.Init(csZal, 7)
            End Using
        Finally
            Risposte.Stop()
            File.Delete(NomeFile)
        End Try

        Assert.Equal({"Importazione avvenuta con successo!"}, Messaggi)
        ' AB12 has only four characters, yet it still reaches Brani and the link table.
        Assert.Equal("Canzone Breve", CStr(Leggi(csZal, "SELECT Titolo FROM Brani WHERE Isrc = 'AB12'")))
        Assert.Equal("AB12", CStr(Leggi(csZal, "SELECT Isrc FROM LabelCopyBrani WHERE CodLabelCopy = 'LC0816'")))
    End Sub

End Class
