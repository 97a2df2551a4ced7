Imports SyriVio.Models
Imports SyriVio
Imports APWEntityExt

''' <summary>
''' 25/03/2024
''' User Control che si occupa della gestione della selezione dei percipienti
''' Sarà composto da una combo e da un pulsante
'''   che cambia la modalità di visualizzazione dei percipienti nella combo
''' </summary>
Public Class ucSelPerc
    ''' <summary>
    ''' Data 25/01/2025
    ''' Creo l'evento per la scelta effettuata per ritornare al chiamante l'opzione selezionata dall'utente
    ''' </summary>
    ''' <param name="SelPerc">Percipiente scelto</param>
    Public Event SceltaEffettuata(ByVal SelPerc As ZAnaDPSelettore)
#Region "Dichiarazione variabili"
    Private lPercSel As New List(Of ZAnaDPSelettore)
    Private mModalita As String = "A"
#End Region
#Region "Subs e funzioni"
    Public Sub CaricaDati(ByVal ConnString As String, ByVal CodErogante As Integer)
        Try
            'Carico la lista dei percipienti
            lPercSel.Clear()
            Using ctx As New APWCORRENTEContext(ConnString)
                'Aggiungo una riga vuota
                Dim Dp As New ZAnaDp
                ' Code 0 marks the blank first row, so SetPercipienteSelezionato(0) selects no
                ' payee.
                Dp.CodDipendente = 0
                Dim Percipiente As New ZAnaDPSelettore
                Percipiente.Percipiente = Dp
                lPercSel.Add(Percipiente)
                'Carico tutti i percipienti dell'erogante
                Dim lperc = (From x In ctx.ZAnaDps Where x.CodErogante = CodErogante).ToList
                For Each x In lperc
                    Dim Selettore As New ZAnaDPSelettore
                    Selettore.Percipiente = x
                    lPercSel.Add(Selettore)
                Next
            End Using
            'Imposto la modalità di visualizzazione e carico la combo
            cmdOrdinamento.Text = mModalita
            CaricaCombo()

        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.GestisciErrore(ex, "CaricaDati of ucSelPerc")
        End Try
    End Sub
    Private Sub cmdOrdinamento_Click(sender As Object, e As EventArgs) Handles cmdOrdinamento.Click
        ' Saved before rebinding because rebinding resets the selection; it is restored by
        ' reference afterwards.
        Dim SelettoreCorrente As Object = cmbPerc.SelectedItem
        ' The mode cycles A, C, CF, then back to A, and is shown as the button text.
        Select Case mModalita
            Case "A"
                mModalita = "C"
            Case "C"
                mModalita = "CF"
            Case "CF"
                mModalita = "A"
        End Select
        CaricaCombo()
        cmbPerc.SelectedItem = SelettoreCorrente
    End Sub
    Private Sub CaricaCombo()
        ' Clearing the source first forces a rebind, so the new DisplayMember is applied to the
        ' same list.
        cmbPerc.DataSource = Nothing
        cmbPerc.Sorted = False
        If lPercSel.Any Then
            cmbPerc.DataSource = lPercSel
            ' The mode becomes part of the property name, so "CoNoA", "CoNoC" and "CoNoCF" must
            ' exist on ZAnaDPSelettore.
            cmbPerc.DisplayMember = "CoNo" & mModalita
            cmbPerc.ValueMember = "CodDipendente"
            cmdOrdinamento.Text = mModalita
        End If
    End Sub
#End Region

    ''' <summary>
    ''' This also fires during rebinding and when SetPercipienteSelezionato changes the selection,
    ''' and the blank row is raised as well.
    ''' </summary>
    Private Sub cmbErog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPerc.SelectedIndexChanged
        If Not IsNothing(cmbPerc.SelectedItem) Then
            RaiseEvent SceltaEffettuata(cmbPerc.SelectedItem)
        End If
    End Sub
    ''' <summary>
    ''' Data 09/02/2024
    ''' Torna l'oggetto percipiente
    ''' </summary>
    Public ReadOnly Property Percipiente As ZAnaDPSelettore
        Get
            Return cmbPerc.SelectedItem
        End Get
    End Property
    ''' <summary>
    ''' Data 25/01/2025
    ''' Seleziono il percipiente
    ''' </summary>
    ''' <param name="value">Codice Dipendente</param>
    Public Sub SetPercipienteSelezionato(ByVal value As Integer)
        ' If no item has the code, the current selection stays unchanged.
        For i As Integer = 0 To cmbPerc.Items.Count - 1
            If CType(cmbPerc.Items(i), ZAnaDPSelettore).CodDipendente = value Then
                cmbPerc.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

End Class
