Imports System.ComponentModel
Public Class cnt_Selezione_Percipienti
    Implements INotifyPropertyChanged

    Dim TipoArchivio As Integer 'risponde a ome del radiobutton del tipo archivio (e=Elaborato p=Permanente)
    Dim ElencoPercipienti As String 'stringa compsta di 5 cifre per ogni percipiente (Esempio "00004000500006")
    Dim AggiornaList As Boolean 'Utilizzata in fase di caricamento dei percipienti
    Dim stTutti As Boolean 'Utilizzata per scrivere "Tutti i percipienti" nella prima riga del list
    Dim testoricerca As String 'usata per la ricerca dei dati
    Public Shadows Event SceltaEffettuata() 'Evento passato dall'utente che utilizza il User Control
    Dim GlobConnString As String 'Stringa di connessione passata nella chiamata
    Dim m_Erogante As Integer

    ''' <summary>
    ''' Reloads the payees for m_Erogante from the archive and in the order chosen by the radio
    ''' buttons. ClearBeforeFill is set, so each fill replaces the rows. The choice is dropped, and
    ''' with no paying company above zero FillVoid is used instead.
    ''' </summary>
    Private Sub CaricaPercipienti() 'Caricamento list dipendenti

        Cursor = Cursors.WaitCursor
        ElencoPercipienti = ""

        If m_Erogante > 0 Then
            If ArchiP.Checked = True Then
                If OrdinPA.Checked = True Then
                    ' The adapter is built by the designer, so the connection passed to Init must
                    ' be set before every fill.
                    Z_AnaDPTableAdapter.Connection.ConnectionString = GlobConnString
                    Z_AnaDPTableAdapter.FillAN(DataSet1.Z_AnaDP, m_Erogante)
                Else
                    Z_AnaDPTableAdapter.Connection.ConnectionString = GlobConnString
                    Z_AnaDPTableAdapter.FillCN(DataSet1.Z_AnaDP, m_Erogante)
                End If
            Else
                If OrdinPA.Checked = True Then
                    Z_AnaDPTableAdapter.Connection.ConnectionString = GlobConnString
                    Z_AnaDPTableAdapter.FillAE(DataSet1.Z_AnaDP, m_Erogante)
                Else
                    Z_AnaDPTableAdapter.Connection.ConnectionString = GlobConnString
                    Z_AnaDPTableAdapter.FillCE(DataSet1.Z_AnaDP, m_Erogante)
                End If
            End If
        Else
            Z_AnaDPTableAdapter.Connection.ConnectionString = GlobConnString
            Z_AnaDPTableAdapter.FillVoid(DataSet1.Z_AnaDP)
        End If

        ' Clears the selection that binding gives to the first row after a fill.
        List2.SelectedIndex = -1
        txtPerc.SelectedIndex = -1

        Cursor = Cursors.Default
    End Sub

    Private Sub ArchiE_Click(sender As Object, e As EventArgs) Handles ArchiE.Click
        TipoArchivio = 1
        CaricaPercipienti()
    End Sub

    Private Sub ArchiP_Click(sender As Object, e As EventArgs) Handles ArchiP.Click
        TipoArchivio = 0
        CaricaPercipienti()
    End Sub

    Private Sub cmdTuttiP_Click(sender As Object, e As EventArgs) Handles cmdTuttiP.Click 'Seleziona direttamente tutti i percipienti

        ElencoPercipienti = ""

        Dim d As Object
        Dim i As Integer

        If stTutti = True Then
            ' While AggiornaList is False, the SelectedValueChanged fired by each SetSelected does
            ' not rebuild the list or raise the event; it is restored once the loop ends.
            AggiornaList = False
            List2.SetSelected(0, True) 'Faccio cliccare sulla voce "Tutti i percipienti"
            For i = 1 To List2.Items.Count - 1
                List2.SetSelected(i, False) 'Annullo la selezione degli altri
            Next i
            ElencoPercipienti = "00000" 'Se seleziono solo "Tutti i percipienti, restituisco solo 00000
            AggiornaList = True
        Else
            If List2.Items.Count > 0 Then
                AggiornaList = False
                For j As Integer = 0 To List2.Items.Count - 1
                    List2.SetSelected(j, True)
                Next
                ' SelectedItems follow list order, so the codes come out in the current sort
                ' order.
                For Each d In List2.SelectedItems 'Ciclo tutti gli elementi della list
                    ' Each code is padded to five digits, and ElencoPercV relies on that fixed
                    ' width.
                    ElencoPercipienti = ElencoPercipienti & Format(CType(CType(d, DataRowView).Row, DataSet1.Z_AnaDPRow).CodDipendente, "00000") 'Restituisco tutti i percipienti selezioanti
                Next
                AggiornaList = True
            End If
        End If

        RaiseEvent SceltaEffettuata()
    End Sub

    Private Sub cmdTuttiA_Click(sender As Object, e As EventArgs) Handles cmdTuttiA.Click 'Annulla la selezione dei percipienti

        ElencoPercipienti = ""
        AggiornaList = False

        Dim i As Integer

        For i = 0 To List2.Items.Count - 1
            List2.SetSelected(i, False)
        Next

        AggiornaList = True
        RaiseEvent SceltaEffettuata()

    End Sub

    ''' <summary>
    ''' Runs on every change of selection and rebuilds the whole code string from the current
    ''' selection.
    ''' </summary>
    Private Sub List_Click() 'Evento al cambio di selezione del percipiente
        Dim Lenght As Integer = 0
        Dim d As Object
        If AggiornaList = True Then
            ElencoPercipienti = ""
            If stTutti = True And List2.SelectedIndex = 0 Then 'Gestione della prima riga della List (Tutti i percipienti)
                If List2.GetSelected(0) = True Then
                    'In questa seleziono tutti gli elementi, al di fuori del primo. Se il primo elemento non è seelzionato, verrà restituito un elenco vuoto (ElencoPercipienti="")
                    AggiornaList = False
                    For i As Integer = 1 To List2.Items.Count - 1
                        List2.SetSelected(i, False)
                    Next
                    AggiornaList = True
                    ' "00000" stands for all payees when the first row is the "Tutti" entry.
                    ElencoPercipienti = "00000"

                End If
            Else
                For Each d In List2.SelectedItems
                    ElencoPercipienti = ElencoPercipienti & Format(CType(CType(d, DataRowView).Row, DataSet1.Z_AnaDPRow).CodDipendente, "00000")
                Next
            End If
            RaiseEvent SceltaEffettuata()
        End If
    End Sub


    Private Sub OrdinPA_Click(sender As Object, e As EventArgs) Handles OrdinPA.Click
        CaricaPercipienti()
    End Sub

    Private Sub OrdinPC_Click(sender As Object, e As EventArgs) Handles OrdinPC.Click
        CaricaPercipienti()
    End Sub

    ''' <summary>
    ''' Must be called before use, because it supplies the connection and the paying company. A Tipo
    ''' outside 0 to 4 leaves the archive choice unchanged.
    ''' </summary>
    Public Sub Init(Tipo As Integer, Erogante As Integer, ConnectionString As String, ElencoPerc As String, Optional ByVal Tutti As Boolean = False, Optional ByVal TipoSelezione As SelectionMode = SelectionMode.MultiExtended) 'Funzione Init da cahiamre dopo l'aggiunta del controllo

        GlobConnString = ConnectionString
        testoricerca = ""
        m_Erogante = Erogante
        stTutti = Tutti

        AggiornaList = True
        Select Case Tipo
            Case 0
                'Permanente ed elaborato
                Frame3.Visible = True
                ArchiE.Checked = True
                TipoArchivio = 1
            Case 1, 4
                'Solo permanente
                Frame3.Visible = False
                ArchiP.Checked = True
                TipoArchivio = 0
            Case 2
                'Solo elaborato
                Frame3.Visible = False
                ArchiE.Checked = True
                TipoArchivio = 1
            Case 3
                'Permanente ed elaborato
                Frame3.Visible = True
                ArchiP.Checked = True
                TipoArchivio = 0
        End Select


        ' The selection mode is set before the load, so the first fill already uses it.
        List2.SelectionMode = TipoSelezione
        CaricaPercipienti()
    End Sub

    Public Property TipoArch As Integer 'Property passata per permettere di utilizzare il binding nei confronti del tipo di archivio
        Get
            Return TipoArchivio
        End Get
        Set(value As Integer)
            ' Only stores the value and notifies; the radio buttons and the loaded list are not
            ' changed.
            TipoArchivio = value
            NotifyPropertyChanged("TipoArch")
        End Set
    End Property

    Public Property OrdiPerc As Integer 'Property passata per permettere di utilizzare il binding nei confronti di ordinamento percipienti
        Get
            Return IIf(OrdinPA.Checked = True, 0, 1)
        End Get
        Set(value As Integer)
            ' Setting Checked does not raise Click, so the list is not reloaded. Values other than
            ' 0 and 1 change nothing but are still notified.
            Select Case value
                Case 0
                    OrdinPA.Checked = True
                Case 1
                    OrdinPC.Checked = True
            End Select
            NotifyPropertyChanged("OrdiPerc")
        End Set
    End Property

    Public Property ElencoPerc As String 'Property passata per permettere di utilizzare il binding nei confronti elenco percipienti (Esempio "00004000500006")
        Get
            Return ElencoPercipienti
        End Get
        Set(value As String)
            ' Does not change the selection in the list.
            ElencoPercipienti = value
            NotifyPropertyChanged("ElencoPerc")
        End Set
    End Property

    Public ReadOnly Property ElencoPercV As String 'Property in sola letutura utilizzata per restituire l'elenco percipienti sottoforma di stringa compsta da codici separati da "," (Es. 4,5,99) senza ritorni di carattere
        Get
            Dim Pipo As Integer
            Dim OutString As String = ""

            ' Reads five-character slices, for example "00004000500006" gives "4,5,6", "00000"
            ' gives "0", and an empty list gives "".
            For Pipo = 1 To Len(ElencoPercipienti) Step 5
                If OutString <> "" Then OutString = OutString & ","
                OutString = OutString & Val(Mid(ElencoPercipienti, Pipo, 5))
            Next
            Return OutString
        End Get
    End Property

    Private Sub txtPerc_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtPerc.SelectedValueChanged
        Dim numrec As Integer
        If txtPerc.Text <> "" Then
            numrec = List2.FindStringExact(UCase(txtPerc.Text))
            If numrec >= 0 Then
                ' In multi-selection mode this adds the match to the current selection.
                List2.SetSelected(numrec, True)
            End If
            ' Clears the box for the next search. The event then fires again with empty text, and
            ' the check above stops it.
            txtPerc.SelectedIndex = -1
        End If
    End Sub

    Private Sub List2_SelectedValueChanged(sender As Object, e As EventArgs) Handles List2.SelectedValueChanged
        Call List_Click()
    End Sub

#Region "Property Changed"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
    End Sub
#End Region

End Class
