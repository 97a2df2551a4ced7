' Shows a grid of error rows, one per reported problem, each naming an item code, row, type, code
' and description. After init writes the header in row 0, AggiungiRiga appends rows while the
' counter i tracks the last filled row, which NumeroErrori returns. Double-clicking a row opens
' the formula editor for that row's item. caricaDati separately refills Checker.vociInUso with the
' item codes of the current CodE.
Imports C1.Win.C1FlexGrid
Imports APWUtility.Channel

Public Class ElencoErrori
    ''' <summary>
    ''' Index of the last filled grid row; 0 means only the header, so it also counts the rows added
    ''' since init.
    ''' </summary>
    Dim i As Integer

    Public Event e_doppioClick(covo As Integer, nuri As Integer)


    Private eeLoaded As Boolean = False
    Public Sub init()
        fgErroriMultiVoce.Clear()
        fgErroriMultiVoce.AutoSizeRows()
        i = 0

        fgErroriMultiVoce.Item(i, 0) = "Voce"
        fgErroriMultiVoce.Item(i, 1) = "Riga"
        fgErroriMultiVoce.Item(i, 2) = "Tipo"
        fgErroriMultiVoce.Item(i, 3) = "Codice"
        fgErroriMultiVoce.Item(i, 4) = "Descrizione Errore"
        fgErroriMultiVoce.Cols(0).Width = 45
        fgErroriMultiVoce.Cols(1).Width = 45
        fgErroriMultiVoce.Cols(2).Width = 30
        fgErroriMultiVoce.Cols(3).Width = 300
        ' The other columns take 45+45+30+300 = 420, so the last column fills the remaining form
        ' width.
        fgErroriMultiVoce.Cols(4).Width = Width - 420

        eeLoaded = True
    End Sub

    Public Sub AggiungiRiga(CodiceVoce As String, NurmeroRiga As String, Er_Av As String, CodiceRiga As String, DescrizioneErrore As String)
        fgErroriMultiVoce.Rows.Add()
        ' The grid's last row must match i, so rows should be added only through this method after
        ' init.
        i += 1

        fgErroriMultiVoce.Item(i, 0) = CodiceVoce
        fgErroriMultiVoce.Item(i, 1) = NurmeroRiga
        fgErroriMultiVoce.Item(i, 2) = Er_Av
        fgErroriMultiVoce.Item(i, 3) = "  " + CodiceRiga
        fgErroriMultiVoce.Item(i, 4) = "  " + DescrizioneErrore

    End Sub

    Public Function NumeroErrori() As Integer
        Return i
    End Function

    Public Sub fgErroriMultiVoce_DoubleClick(sender As Object, e As EventArgs) Handles fgErroriMultiVoce.DoubleClick
        Dim r As Integer = fgErroriMultiVoce.MouseRow
        ' A row above 0 skips the header and the -1 returned when no row is under the mouse;
        ' column 0 must hold an integer or CInt throws.
        If r > 0 Then
            Dim gf As New GestioneFormule(CInt(fgErroriMultiVoce.Item(r, 0)))
            gf.MdiParent = ActiveForm
            ' The cast fails unless the active form is a SistemaElaborazione.
            CType(gf.MdiParent, SistemaElaborazione).CallForm(gf)
            gf.WindowState = FormWindowState.Maximized
            gf.Show()
            gf.tabEditor.SelectedIndex = 1
            gf = Nothing
            SistemaElaborazione.SelettoreCovDev1.init(SistemaElaborazioneStart.CodE)
            SistemaElaborazione.SelettoreCovDev1.Covo = CInt(fgErroriMultiVoce.Item(r, 0))
        End If
    End Sub

    Public Sub Chiudi()
        Me.Close()
    End Sub

    Public Sub clear()
        ' Keeps only the header row; init then rewrites it and resets i to 0.
        While fgErroriMultiVoce.Rows.Count > 1
            fgErroriMultiVoce.RemoveItem()
        End While
        init()
    End Sub

    Private Sub ElencoErrori_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Before init or after closing, the last column is not resized.
        If eeLoaded Then
            fgErroriMultiVoce.Cols(4).Width = Width - 420
        End If
    End Sub

    Public Sub caricaDati()
        Try

            ' The list is replaced before the query, so a failure leaves it empty or partly
            ' filled.
            Checker.vociInUso = New List(Of Integer)
            Dim adp As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
            adp.Connection.ConnectionString = sc_SisCalc.GlobConnString
            Dim dtDescrDettPark1 As _Z_ScaTe.Z_SCaTeDataTable = adp.GetDataCoVoeDescr(SistemaElaborazioneStart.CodE)

            Dim iCont As Integer
            Dim num As Integer = dtDescrDettPark1.Rows.Count


            For iCont = 0 To num - 1

                Checker.vociInUso.Add(CInt(dtDescrDettPark1.Rows.Item(iCont)("Covo")))
            Next

        Catch ex As Exception
            MsgBox(ex.Message & " GestioneFormule - CaricaDataset", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ElencoErrori_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        eeLoaded = False
    End Sub
End Class
