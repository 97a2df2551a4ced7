''' <summary>
''' Edits an existing activity or creates a new one, depending on which constructor is used. The ID
''' constructor loads the description from the database and takes the price and flags from the
''' caller. The parameterless constructor leaves the ID at 0. On save, a lookup by that ID chooses
''' between update and insert, and the form closes only if the save succeeds.
''' </summary>
Public Class frmEditAttivita
    ''' <summary>
    ''' Zero for a new activity; the save handler picks update or insert by whether GetDataByID
    ''' finds a row for this value.
    ''' </summary>
    Dim IDattivita As Integer = 0

    Public Sub New(IDatt As Integer, Prezzo As String, isPeriodo As Boolean, isPercentuale As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.IDattivita = IDatt
        Dim TaSS As New APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
        TaSS.Connection.ConnectionString = connectionString
        Me.Text = "MODIFICA UN'ATTIVITÀ ESISTENTE"
        lblAttivita.Text = "Modifica un'attività esistente"
        ' Reads the first row of the lookup, so an ID with no matching row raises an exception
        ' here.
        txtAttivita.Text = TaSS.GetDataByID(Me.IDattivita).Rows(0).Item("Descrizione")
        Me.numPrezzoStandard.Value = Prezzo

        Me.chkPeriodo.Checked = isPeriodo
        Me.chkPercentuale.Checked = isPercentuale
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        Me.Text = "INSERISCI UNA NOUVA ATTIVITÀ"
        lblAttivita.Text = "Crea una nuova attività"
        txtAttivita.Text = ""
        Me.numPrezzoStandard.Value = Nothing
        Me.chkPeriodo.Checked = False

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click

        Dim TaSS As New APWGEN_GFTableAdapters.GF_AttivitaTableAdapter
        Dim DtSS As New APWGEN_GF.GF_AttivitaDataTable
        Try
            ' Requires both a description and a value; if either check fails, nothing is saved and
            ' the form stays open with no message.
            If Me.txtAttivita.Text <> "" And Not IsNothing(Me.numPrezzoStandard.Value) Then
                If IsNumeric(Me.numPrezzoStandard.Value) Then
                    TaSS.Connection.ConnectionString = connectionString
                    ' A found row means update; an empty result, as for ID 0 in create mode, means
                    ' insert.
                    If TaSS.GetDataByID(Me.IDattivita).Rows.Count > 0 Then
                        TaSS.UpdateQuery(Me.txtAttivita.Text, Me.numPrezzoStandard.Value, Me.chkPeriodo.Checked, Me.chkPercentuale.Checked, Me.IDattivita)
                    Else
                        TaSS.Insert(Me.txtAttivita.Text, Me.numPrezzoStandard.Value, Me.chkPeriodo.Checked, Me.chkPercentuale.Checked)
                    End If

                    Me.Close()

                End If
            End If
        Catch ex As Exception
            ' Any database or conversion error is shown here and the form stays open for
            ' correction.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try



    End Sub


    Private Sub chkPercentuale_CheckedChanged(sender As Object, e As EventArgs) Handles chkPercentuale.CheckedChanged
        ' Percent and period are exclusive: checking percent clears and disables period and
        ' switches the value from currency to plain format.
        chkPeriodo.Enabled = Not chkPercentuale.Checked
        If chkPercentuale.Checked = True Then
            Me.chkPeriodo.Checked = False
            lblvalore.Text = "%:"
            Me.numPrezzoStandard.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.DefaultFormat
            Me.numPrezzoStandard.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.DefaultFormat
        Else
            lblvalore.Text = "Prezzo:"
            Me.numPrezzoStandard.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
            Me.numPrezzoStandard.DisplayFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        End If
       
    End Sub
End Class
