''' <summary>
''' Lets the user pick songs, artists or label copies from a multi-select list and hands the picked
''' codes to the calling form. One of the three init methods must run first. It sets up the
''' two-button bar, resets daAggiungere, points the table adapters at GlobUtente.ConStr, fills the
''' list filtered by the current record key, and records the kind in anagrafica. Ticking
''' chkAssociati reloads the list through caricaTabella, which switches between the key-filtered
''' query and the unlinked-entries query. Pressing add copies the first column of each selected row
''' into daAggiungere, asks for confirmation and raises the event that matches anagrafica; every
''' button press ends by closing the form.
''' </summary>
Public Class frmAggiungi
    Public Event e_aggiungiBrano()
    Public Event e_aggiungiCantante()
    Public Event e_aggiungiLabelCopy()


    ''' <summary>
    ''' Chooses both the table that caricaTabella reloads and the event raised on confirmation. It
    ''' holds "Brani", "Artisti" or "LabelCopy", which must match the Select Case labels exactly.
    ''' </summary>
    Dim anagrafica As String
    ''' <summary>
    ''' Only initBrani sets it. caricaTabella compares it with "form_Cantanti" and "form_LC", and
    ''' any other value loads no songs.
    ''' </summary>
    Dim fonte As String 'Indica la form chiamata
    ''' <summary>
    ''' Key of the record being edited. The unchecked query variants filter on it, so it must be set
    ''' before caricaTabella runs with soloNonAssociati False.
    ''' </summary>
    Dim chiaveScheda As String


    ''' <summary>
    ''' Unlike the other two init methods, this one fills through caricaTabella, so the song query
    ''' depends on the calling form f; campo becomes the filter key.
    ''' </summary>
    Public Sub initBrani(ByVal f As String, ByVal campo As String)
        Try
            Pulsantiera.Init({"", "", "", "", "", ""}, {4, 4, 8, 8, 8, 8, 8, 8, 8}, {My.Resources.add, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, {"Aggiungi i brani selezionati", "Chiudi", "", "", "", "", "", "", ""}, {"AGGIUNGI", "CHIUDI", "", "", "", "", "", "", ""}, 91, 0, 51)
            daAggiungere = New List(Of String)

            ' Must come before caricaTabella below, which reads chiaveScheda for the filtered
            ' fill.
            chiaveScheda = campo
            Brani1TableAdapter.Connection.ConnectionString = GlobUtente.ConStr
            Brani_conLCTableAdapter1.Connection.ConnectionString = GlobUtente.ConStr
            ' False loads the campo-filtered list first.
            caricaTabella(f, "Brani", False)
            fonte = f
            anagrafica = "Brani"
            Label1.Text = "Seleziona il brano o i brani che vuoi importare nella scheda anagrafica corrente"
            Text = "Aggiunta " & anagrafica
            chkAssociati.Text = "Mostra solo brani non associati"
        Catch ex As Exception
            MsgBox("initBrani - frmAggiungi - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "initBrani - frmAggiungi", ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the artists and sets the captions directly. fonte is left unchanged because
    ''' caricaTabella ignores it for "Artisti".
    ''' </summary>
    Public Sub initCantanti(ByVal campo As String)
        Try

            Pulsantiera.Init({"", "", "", "", "", ""}, {4, 4, 8, 8, 8, 8, 8, 8, 8}, {My.Resources.add, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, {"Aggiungi i cantanti selezionati", "Chiudi", "", "", "", "", "", "", ""}, {"AGGIUNGI", "CHIUDI", "", "", "", "", "", "", ""}, 91, 0, 51)
            daAggiungere = New List(Of String)

            Cantanti1TableAdapter.Connection.ConnectionString = GlobUtente.ConStr
            Cantanti1TableAdapter.Fill_1filtro_Brani_Diverso(DataSet1.Cantanti1, campo)
            C1List1.DataSource = Cantanti1BindingSource

            C1List1.Columns(0).Caption = "Codice Fiscale"
            C1List1.Columns(1).Caption = "Nome d'arte"
            C1List1.Columns(2).Caption = "Cognome"
            C1List1.Columns(3).Caption = "Nome"
            C1List1.Columns(4).Caption = "Sesso"
            C1List1.Columns(5).Caption = "Comune di nascita"
            C1List1.Columns(6).Caption = "Data di nascita"

            ' Autosizes all seven captioned columns, then hides sex, birthplace and birth date, so
            ' only the code and the names show.
            For j As Integer = 0 To 6
                C1List1.Splits(0).DisplayColumns(j).AutoSize()
            Next
            C1List1.Splits(0).DisplayColumns(4).Visible = False
            C1List1.Splits(0).DisplayColumns(5).Visible = False
            C1List1.Splits(0).DisplayColumns(6).Visible = False


            chiaveScheda = campo
            anagrafica = "Artisti"
            Label1.Text = "Seleziona l'artista o gli artisti che vuoi importare nella scheda anagrafica corrente"
            Text = "Aggiunta " & anagrafica
            chkAssociati.Text = "Mostra solo cantanti non associati"
        Catch ex As Exception
            MsgBox("initCantanti - frmAggiungi - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "initCantanti - frmAggiungi", ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as initCantanti, but with the label-copy adapter and its four columns.
    ''' </summary>
    Public Sub initLabelCopy(ByVal campo As String)
        Try
            Pulsantiera.Init({"", "", "", "", "", ""}, {4, 4, 8, 8, 8, 8, 8, 8, 8}, {My.Resources.add, My.Resources.chiudi, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, {"Aggiungi le CopyLabel selezionate", "Chiudi", "", "", "", "", "", "", ""}, {"AGGIUNGI", "CHIUDI", "", "", "", "", "", "", ""}, 91, 0, 51)
            daAggiungere = New List(Of String)

            LabelCopy1TableAdapter.Connection.ConnectionString = GlobUtente.ConStr
            LabelCopy1TableAdapter.Fill_1filtro_Brani_Diverso(DataSet1.LabelCopy1, campo)
            C1List1.DataSource = LabelCopy1BindingSource

            C1List1.Columns(0).Caption = "Cod Label Copy"
            C1List1.Columns(1).Caption = "Titolo"
            C1List1.Columns(2).Caption = "Tipo Supporto"
            C1List1.Columns(3).Caption = "Data"
            For j As Integer = 0 To 3
                C1List1.Splits(0).DisplayColumns(j).AutoSize()
            Next
            ' Hides the medium-type column, index 2 as captioned above.
            C1List1.Splits(0).DisplayColumns(2).Visible = False
            chiaveScheda = campo
            anagrafica = "LabelCopy"
            Label1.Text = "Seleziona la label copy o le label copy che vuoi importare nella scheda anagrafica corrente"
            Text = "Aggiunta " & anagrafica
            chkAssociati.Text = "Mostra solo LabelCopy non associate"

        Catch ex As Exception
            MsgBox("initLabelCopy - frmAggiungi - " & ex.Message, MsgBoxStyle.Exclamation)
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "initLabelCopy - frmAggiungi", ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Tasto 1 is the add button and 2 the close button, in the order they were passed to
    ''' Pulsantiera.Init.
    ''' </summary>
    Public Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto

            Case 1
                ' With no row selected, the form just closes, with no prompt and no event.
                If selezionati() Then
                    Dim Mex As MsgBoxResult
                    Mex = MsgBox("Sei sicuro di voler inserire i dati selezionati?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
                    If Mex = MsgBoxResult.Yes Then
                        ' The events carry no arguments; the chosen codes stay in daAggiungere.
                        Select Case anagrafica
                            Case "Brani"

                                RaiseEvent e_aggiungiBrano()
                            Case "Artisti"

                                RaiseEvent e_aggiungiCantante()
                            Case "LabelCopy"

                                RaiseEvent e_aggiungiLabelCopy()


                        End Select

                    ElseIf Mex = MsgBoxResult.No Then
                        'do nothing
                    End If
                    ' Reached on both Yes and No, so answering No drops the selection by closing
                    ' the form.
                    Esci()
                Else
                    Esci()
                End If


            Case 2
                Esci()
        End Select
    End Sub
    Private Sub Esci()
        Close()
    End Sub
    ''' <summary>
    ''' Appends the column-0 text of each selected row to daAggiungere and reports whether the list
    ''' is non-empty. The list is not cleared here, so a second call would add the same codes again;
    ''' only the init methods reset it. On an exception the function returns False, its default
    ''' value.
    ''' </summary>
    Private Function selezionati() As Boolean
        Try


            For i As Integer = 0 To C1List1.ListCount - 1
                If C1List1.GetSelected(i) Then
                    daAggiungere.Add(C1List1.GetItemText(i, 0))
                End If
            Next
            If daAggiungere.Count > 0 Then
                selezionati = True
            Else
                selezionati = False
            End If
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "selezionati - frmAggiungi", ex.Message, True)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the current kind with the new checkbox state, reusing the fonte and chiaveScheda
    ''' stored by the init method.
    ''' </summary>
    Private Sub chkAssociati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAssociati.CheckedChanged
        Try
            caricaTabella(fonte, anagrafica, chkAssociati.Checked)
        Catch ex As Exception
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "chkAssociati_CheckedChanged - frmAggiungi", ex.Message, True)

        End Try
    End Sub

    ''' <summary>
    ''' Refills the typed dataset table for tabella. Only the form_Cantanti song branches assign
    ''' C1List1.DataSource; the other branches leave the list's binding as it is.
    ''' </summary>
    Public Sub caricaTabella(ByVal form As String, ByVal tabella As String, ByVal soloNonAssociati As Boolean)
        Try
            ' Checked fills the unlinked entries without a code filter. Unchecked fills the
            ' entries filtered by chiaveScheda.
            If soloNonAssociati Then

                Select Case tabella
                    Case "Brani"
                        Select Case form
                            Case "form_Cantanti"

                                ' Songs with their label copies, with no filter, loaded into
                                ' DataSet2 rather than DataSet1.
                                Brani_conLCTableAdapter1.FillBrani_conLC(DataSet2.Brani_conLC)
                                C1List1.DataSource = Brani_conLC_BindingSource1
                            Case "form_LC"
                                Brani1TableAdapter.Fill_1filtro_LC_Diverso_NonAssociati(DataSet1.Brani1)
                        End Select
                    Case "Artisti"
                        Cantanti1TableAdapter.Fill1filtro_Brani_Diverso_NonAssociati(DataSet1.Cantanti1)
                    Case "LabelCopy"
                        LabelCopy1TableAdapter.Fill_1filtro_Brani_Diverso_NonAssociati(DataSet1.LabelCopy1)
                End Select

            Else
                Select Case tabella
                    Case "Brani"
                        Select Case form
                            Case "form_Cantanti"


                                ' Same DataSet2 table as the unchecked case, but limited by
                                ' chiaveScheda.
                                Brani_conLCTableAdapter1.FillBrani_conLC_byCofi(DataSet2.Brani_conLC, chiaveScheda)
                                C1List1.DataSource = Brani_conLC_BindingSource1
                            Case "form_LC"
                                Brani1TableAdapter.Fill_1filtro_LC_Diverso(DataSet1.Brani1, chiaveScheda)
                        End Select
                    Case "Artisti"
                        Cantanti1TableAdapter.Fill_1filtro_Brani_Diverso(DataSet1.Cantanti1, chiaveScheda)
                    Case "LabelCopy"
                        LabelCopy1TableAdapter.Fill_1filtro_Brani_Diverso(DataSet1.LabelCopy1, chiaveScheda)
                End Select
            End If

            ' Runs after every fill and hides indices 3, 4, 7 and 8 whatever table is shown.
            ' Columns hidden earlier are never made visible again here. With the four label-copy
            ' columns, only index 3 is reached and hidden.
            For j As Integer = 0 To C1List1.Splits(0).DisplayColumns.Count - 1
                C1List1.Splits(0).DisplayColumns(j).AutoSize()
                If j = 3 Or j = 4 Or j = 7 Or j = 8 Then
                    C1List1.Splits(0).DisplayColumns(j).Visible = False
                End If
            Next

        Catch ex As Exception
            ' Logs under the chkAssociati_CheckedChanged name, even when the call comes from
            ' initBrani.
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "chkAssociati_CheckedChanged - frmAggiungi", ex.Message, True)

        End Try
    End Sub

End Class
