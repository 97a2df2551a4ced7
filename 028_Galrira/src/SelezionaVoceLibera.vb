' Lets the user pick an unused voce number that a duplication will copy into. On load it lists
' every number from 1 to 9999 that no Z_SCaTe row for the current CodE holds. On OK it copies the
' data of voceDuplicante into the chosen number through two table adapters. It then updates the RV
' and VM references and refreshes the calling selettoreCovDev. init must run before OK, because OK
' uses both voceDuplicante and selettore.
Imports Galrira.sc_SisCalc
Imports System.Data.SqlClient
''' <summary>
''' questa classe è utilizzata dalla classe selettoreCovDev, per selezionare la voce libera
''' tramite la quale soddisfare una duplicazione
''' </summary>
''' <remarks></remarks>
Public Class SelezionaVoceLibera
    Public voceDuplicante As Integer
    Public Erogante As Integer
    Public selettore As selettoreCovDev
    ''' <summary>
    ''' The connection is built when the form is constructed, so GlobConnString must already be set
    ''' at that point.
    ''' </summary>
    Private GlobConn As New SqlConnection(GlobConnString)
    Public Sub init(ByVal Voce As Integer, ByVal s As selettoreCovDev)
        voceDuplicante = Voce
        selettore = s
    End Sub
    Private Sub SelezionaVoceLibera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Z_SCaTeTableAdapter As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
        Z_SCaTeTableAdapter.Connection = GlobConn
        Dim Z_SCaTe As _Z_ScaTe.Z_SCaTeDataTable = Nothing
        Z_SCaTe = Z_SCaTeTableAdapter.GetDataCodVoci(SistemaElaborazioneStart.CodE)
        Dim indexMag As Integer
        Dim s As Integer = 0
        Dim SommarioVoci As Integer = Z_SCaTe.Rows.Count
        ' Each slot holds its own index, so a value is both the voce number and a "still free"
        ' flag. Zero means used, which also makes slot 0 unusable.
        Dim OggettoTabellaVociLibere(9999) As Object
        ' The length is 9999 - SommarioVoci. This matches the free count only when every Covo is
        ' distinct and lies in 1..9999. For example, with used voci 5, 7 and 12 there are 9996
        ' slots, filled with 1..9999 minus those three.
        Dim OggettoCheckLibere(9999 - SommarioVoci - 1) As Object
        For indexMag = 0 To 9999
            OggettoTabellaVociLibere(indexMag) = indexMag
        Next
        For indexMag = SommarioVoci - 1 To 0 Step -1
            OggettoTabellaVociLibere(Z_SCaTe.Rows(indexMag)("Covo")) = 0
        Next

        ' This scans in ascending order, so the combo lists free numbers from smallest to largest.
        For indexMag = 0 To 9999
            If OggettoTabellaVociLibere(indexMag) <> 0 Then
                OggettoCheckLibere(s) = OggettoTabellaVociLibere(indexMag)
                s += 1
            End If
        Next
        ComboBox1.Items.AddRange(OggettoCheckLibere)
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'il programma procede ad una duplicazione dei dati, solo quando si individua una voce libera. Quindi, l'aggiornamento dell'assegnazione
        'della voce duplicata sarà sempre positiva
        If IsNothing(ComboBox1.SelectedItem) Then
            ' The form stays open here, because Exit Sub skips the Close at the end.
            MsgBox("Per porter completare l'operazione di duplicazione è necessario selezionare un indice", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Try

                Dim z1 As New AppEroTableAdapters.Z_SCaRiTableAdapter
                Dim Z_SCaTeTableAdapter As New _Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
                Z1.Connection.ConnectionString = GlobConnString
                ' Rows are duplicated in the Z_SCaRi adapter before the Z_SCaTe row, which is
                ' stamped with the current time. The new number, the source voce and CodE are
                ' passed in each time.
                Z1.DuplicaVoce(ComboBox1.SelectedItem, voceDuplicante, SistemaElaborazioneStart.CodE)
                Z_SCaTeTableAdapter.Connection = GlobConn
                Z_SCaTeTableAdapter.DuplicaVoce(ComboBox1.SelectedItem, Date.Now, voceDuplicante, SistemaElaborazioneStart.CodE)
                ' The new number is recorded as in use before the selector reloads its combo, so
                ' the selector can show it.
                Checker.vociInUso.Add(ComboBox1.SelectedItem)
                selettore.AggiornaCombo()
                selettore.Covo = ComboBox1.SelectedItem
                selettore.Aggiorna()
                ' These five updates pass the new voce, the CodE and the old voce. The selector is
                ' then refreshed a second time so it reflects the updated data.
                Z1.UpdateRV(ComboBox1.SelectedItem, SistemaElaborazioneStart.CodE, voceDuplicante)
                Z1.UpdateRV_op1(ComboBox1.SelectedItem, SistemaElaborazioneStart.CodE, voceDuplicante)
                Z1.UpdateRV_op2(ComboBox1.SelectedItem, SistemaElaborazioneStart.CodE, voceDuplicante)
                Z1.UpdateVM_op1(ComboBox1.SelectedItem, SistemaElaborazioneStart.CodE, voceDuplicante)
                Z1.UpdateVM_op2(ComboBox1.SelectedItem, SistemaElaborazioneStart.CodE, voceDuplicante)
                selettore.AggiornaCombo()
                selettore.Covo = ComboBox1.SelectedItem
                selettore.Aggiorna()
                MsgBox("Duplicazione completata, l'assegnazione del risultato voce e la variante mensile vengono aggiornati automaticamente con l'indice della nuova voce.", MsgBoxStyle.Information)
            Catch ex As Exception
                ' The error text carries the method and class names to locate the failure.
                ' Execution then falls through to Close, so the form closes whether the
                ' duplication succeeded or not.
                MsgBox(ex.Message & " - " & "btnOK_Click" & " - " & "SelezionaVoceLibera")
            End Try
        End If
        Me.Close()
    End Sub
End Class
