' Edits the custom price-list value for one activity and one provider code. The constructor uses
' table adapters to load the provider name and the activity's description and standard price. It
' pre-fills the custom value and switches labels and formats between percentage and currency. The
' insert button then saves that value: it updates an existing row, inserts a new one, or deletes
' the row when the field is left empty. CodE and IDatt are set in the constructor and form the key
' for every query in the save step.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input
Imports APWUtility


''' <summary>
''' FORM DI MODIFICA/INSERIMENTO DEL PREZZO PERSONALIZZATO
''' </summary>
''' <remarks></remarks>
Public Class frmEditListino


    ''' <summary>
    ''' Provider code saved by the constructor; btnInserisci_Click uses it together with IDatt as
    ''' the key for lookup, update, insert and delete.
    ''' </summary>
    Private CodE As Integer = 0

    Private IDatt As Integer = 0


    ''' <summary>
    ''' La funziona carica tutti dati, il prezzi listino e le att che eroga il cliente
    ''' </summary>
    ''' <param name="CodErog"></param>
    ''' <param name="IDattivita"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal CodErog As Integer, ByVal IDattivita As Integer, Optional ByVal prezzoPers As String = "", Optional ByVal isPercentuale As Boolean = False)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        Dim tbErogante As New APWGEN_GFTableAdapters.ErogantiDisponibiliTableAdapter
        Dim tbAttivita As New APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
        Dim dtAtt As New APWGEN_GF.GF_AttivitaDataTable


        tbErogante.Connection.ConnectionString = connectionString
        tbAttivita.Connection.ConnectionString = connectionString

        ' The Rows(0) reads below require this lookup, and the provider lookup, to return at least
        ' one row; otherwise indexing throws before the form can be shown.
        dtAtt = tbAttivita.GetDataByID(IDattivita)

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        txtErogante.Text = tbErogante.GetErogante(CodErog).Rows(0).Item("Erogante")
        txtAttivita.Text = dtAtt.Rows(0).Item("Descrizione")
        numPrezzoStandard.Value = dtAtt.Rows(0).Item("Prezzo")

        CodE = CodErog
        IDatt = IDattivita

        numPrezzoListino.Value = prezzoPers

        ' Only captions and number formats change here; the same numeric value is stored in both
        ' modes.
        If isPercentuale Then
            lblvaloreSTD.Text = "% Standard:"
            lblValoreList.Text = "% Listino:"

            numPrezzoStandard.EditFormat.FormatType = FormatTypeEnum.DefaultFormat
            numPrezzoStandard.DisplayFormat.FormatType = FormatTypeEnum.DefaultFormat
            numPrezzoListino.EditFormat.FormatType = FormatTypeEnum.DefaultFormat
            numPrezzoListino.DisplayFormat.FormatType = FormatTypeEnum.DefaultFormat
        Else
            lblvaloreSTD.Text = "Prezzo Standard:"
            lblValoreList.Text = "Prezzo Listino:"

            numPrezzoStandard.EditFormat.FormatType = FormatTypeEnum.Currency
            numPrezzoStandard.DisplayFormat.FormatType = FormatTypeEnum.Currency
            numPrezzoListino.EditFormat.FormatType = FormatTypeEnum.Currency
            numPrezzoListino.DisplayFormat.FormatType = FormatTypeEnum.Currency
        End If
    End Sub

    ''' <summary>
    ''' CHIUDE LA FINESTRA
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' ESEGUE L'INSERIMENTO/DELETE O UPDATE DEL PREZZO PERSONALIZZATO
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnInserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisci.Click


        ' An empty string here means the user cleared the field, which leads to the delete branch
        ' below.
        Dim prezzoL As String = Utilità.Nz(numPrezzoListino.Value, "", True)
        Dim tbListino As New APWGEN_GFTableAdapters.GF_ListinoTableAdapter

        Try

            tbListino.Connection.ConnectionString = connectionString

            If prezzoL <> "" Then
                ' A non-numeric value saves nothing, yet the form still closes after the Try
                ' block.
                If IsNumeric(prezzoL) Then
                    Dim dtListino As New APWGEN_GF.GF_ListinoDataTable
                    ' If a row already exists for this activity and provider, it is updated;
                    ' otherwise a new row is inserted.
                    If tbListino.GetDataBy(IDatt, CodE).Rows.Count > 0 Then
                        tbListino.UpdateQuery(CDbl(prezzoL), IDatt, CodE)
                    Else
                        tbListino.Insert(IDatt, CodE, CDbl(prezzoL))
                    End If
                End If
            Else
                tbListino.DeleteQueryByIDCodE(IDatt, CodE)
            End If


        Catch ex As Exception
            ' On any database error the message is shown and the method returns early, so the form
            ' stays open for another attempt.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            tbListino = Nothing
            Return
        End Try

        tbListino = Nothing
        Me.Close()
    End Sub

End Class
