''' <summary>
''' Windows Forms user control for picking eroganti from List1 and, once exactly one is selected,
''' percipienti from List2 (MOD_CU rows) and List3 (MOD_CU_Cert rows), keeping each pick as a
''' concatenated code string. Init stores the year, user id and CU connection string, sets which
''' panels show, loads the eroganti through CaricaEroganti and can restore an earlier selection
''' through SelErogDefault. List1 changes go through List_Click to CreaListeEroPerc, which rebuilds
''' the strings, reloads the percipienti tables and raises SceltaEffettuata, then AggiornaQuanti
''' refreshes the counters. Code that selects items in bulk first clears the shared AggiornaList
''' flag, so CreaListeEroPerc does nothing until the flag is set again. The Elenco* properties
''' expose the strings, and the V variants return them as comma-separated lists.
''' </summary>
Public Class cnt_Selezione_CU
    ''' <summary>
    ''' Stored in ElencoPercipienti or ElencoPercipientiCert instead of codes when stTutti is on and
    ''' the first list entry is chosen.
    ''' </summary>
    Const sForm = "00000"
    ' da passare
    Private TipoArchivio As Integer
    ' assegnate alla fine
    Private ElencoEroganti As String
    ''' <summary>
    ''' CodFisc values joined with no separator; ElencoPercV cuts this string every 16 characters.
    ''' </summary>
    Private ElencoPercipienti As String
    ''' <summary>
    ''' Each CodFisc is followed by a comma, so ElencoPercCertV steps through it 17 characters at a
    ''' time.
    ''' </summary>
    Private ElencoPercipientiCert As String
    ''' <summary>
    ''' Three-digit form of Init's ErogDefault, e.g. 12 becomes "012"; CaricaEroganti skips the
    ''' default selection when it is "000".
    ''' </summary>
    Private ErogDef As String
    ''' <summary>
    ''' While False, CreaListeEroPerc returns at once, so bulk SetSelected calls do not rebuild the
    ''' strings or raise SceltaEffettuata for every item.
    ''' </summary>
    Private AggiornaList As Boolean
    Private Erog As String
    ''' <summary>
    ''' Set by Init; decides whether selecting a single erogante reloads MOD_CU and enables List2.
    ''' </summary>
    Private CaricaPerc As Boolean
    Private CaricaPercCert As Boolean
    Private Vuoti As Boolean
    ''' <summary>
    ''' Set by AggiornaLista; when True, the first entry of List2 and List3 stands for all
    ''' percipienti and is saved as sForm.
    ''' </summary>
    Private stTutti As Boolean
    Private testoricerca As String
    Private lErogante As String
    ' eventi
    Public Event SceltaEffettuata()
    ' variabili di processo
    Private Const simbolo1 As String = " - "
    Private ConnString As String
    Private m_Anno As String
    Private m_IDUtente As Integer

    ''' <summary>
    ''' Reloads the eroganti for the user stored by Init, after recording whether the "all" entry
    ''' handling applies.
    ''' </summary>
    Public Sub AggiornaLista(Optional ByVal Tutti As Boolean = False)
        stTutti = Tutti
        CaricaEroganti(m_IDUtente)
    End Sub

    ''' <summary>
    ''' Fills G_AnaErog in the order chosen by OrdinEA, then reselects ErogDef. With OrdinEA
    ''' checked, the code is compared with the last three characters of the item text, otherwise
    ''' with the first three. For example, with ErogDef "012", the first item whose text has "012"
    ''' at that end is selected, scrolled to the top and its percipienti loaded. AggiornaList is
    ''' held False throughout, so the SetSelected call does not trigger CreaListeEroPerc.
    ''' </summary>
    Private Sub CaricaEroganti(ByVal IDUtente As Integer)
        G_AnaErogTableAdapter.Connection.ConnectionString = ConnString
        If OrdinEA.Checked = True Then

            G_AnaErogTableAdapter.FillAidUtente(DataSet1.G_AnaErog, IDUtente)
        Else
            G_AnaErogTableAdapter.FillCidUtente(DataSet1.G_AnaErog, IDUtente)
        End If
        ' imposta erogante
        AggiornaList = False
        ' With an empty list or no default ("000"), any selection left from before is cleared
        ' instead.
        If List1.Items.Count <> 0 And ErogDef <> "000" Then
            For I = 0 To List1.Items.Count - 1
                If OrdinEA.Checked Then
                    If Strings.Right(List1.GetItemText(List1.Items(I)), 3) = ErogDef Then
                        List1.SetSelected(I, True)
                        List1.TopIndex = I
                        ElencoEroganti = ErogDef
                        ' CInt turns "012" into 12 for the table adapter.
                        If CaricaPerc Then CaricaPercipienti(CInt(ErogDef))
                        If CaricaPercCert Then CaricaPercipientiCert(CInt(ErogDef))
                        Exit For
                    End If
                Else
                    If Strings.Left(List1.GetItemText(List1.Items(I)), 3) = ErogDef Then
                        List1.SetSelected(I, True)
                        List1.TopIndex = I
                        ElencoEroganti = ErogDef
                        If CaricaPerc Then CaricaPercipienti(CInt(ErogDef))
                        If CaricaPercCert Then CaricaPercipientiCert(CInt(ErogDef))
                        Exit For
                    End If
                End If

            Next
        Else
            If List1.Items.Count <> 0 Then List1.SelectedIndex = -1
        End If
        ' Re-enabled only after the default is in place, so later user clicks rebuild the strings.
        AggiornaList = True
    End Sub

    ''' <summary>
    ''' Fills MOD_CU_Cert for the stored year and the given erogante; CreaListeEroPerc passes -1
    ''' when not exactly one erogante is selected. On failure the message is shown and the wait
    ''' cursor is still restored afterwards.
    ''' </summary>
    Private Sub CaricaPercipientiCert(ByVal Erog As Integer)
        Cursor.Current = Cursors.WaitCursor
        lErogante = Erog
        ElencoPercipientiCert = ""
        Try
            MOD_CU_CertTableAdapter.Connection.ConnectionString = ConnString
            MOD_CU_CertTableAdapter.FillNoVuoto(DataSet1.MOD_CU_Cert, m_Anno, Erog, "AU000000")
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaPercipientiCert of cnt_Selezione_CU")
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same as CaricaPercipientiCert but for MOD_CU; the cleared ElencoPercipienti is rebuilt only
    ''' by a later CreaListeEroPerc(1).
    ''' </summary>
    Private Sub CaricaPercipienti(ByVal Erog As Integer)
        Cursor.Current = Cursors.WaitCursor
        lErogante = Erog
        ElencoPercipienti = ""
        Try
            MOD_CUTableAdapter.Connection.ConnectionString = ConnString
            MOD_CUTableAdapter.FillNoVuoto(DataSet1.MOD_CU, m_Anno, Erog, "DB000000")
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaPercipienti of cnt_Selezione_CU")
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Erog is a run of three-character codes and perc a run of five-character prefixes. For
    ''' example, Erog "005012" is cut into "005" and "012", and each selects the List1 row whose
    ''' CodErogante formatted as "000" matches.
    ''' </summary>
    Private Sub SelErogDefault(ByVal Erog As Object, ByVal perc As Object)
        Dim I As Integer
        Dim K As Integer
        Dim ElErog As String

        AggiornaList = False
        ' Len / 3 is a Double, so "005012" gives 2 and the loop runs for I = 0 and 1.
        For I = 0 To (Len(Erog) / 3) - 1
            ElErog = Mid(Erog, 1 + (I * 3), 3)
            For K = 0 To List1.Items.Count - 1
                If Format(CType(CType(List1.Items(K), System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000") = ElErog Then
                    List1.SetSelected(K, True)
                    Exit For
                End If
            Next
        Next
        AggiornaList = True
        ' Runs with the flag on, so ElencoEroganti is rebuilt from the selected rows and, for a
        ' single erogante, List2 and List3 are filled before the percipienti are matched below.
        List_Click(0)
        AggiornaList = False
        ' Reloads MOD_CU for the one erogante with the flag off, so List2 holds its rows before
        ' the prefixes are searched.
        If Len(Erog) = 3 Then CaricaPercipienti(Erog)
        Dim ElePerc As String
        For I = 0 To (Len(perc) / 5) - 1
            ElePerc = Mid(perc, 1 + (I * 5), 5)
            For K = 0 To List2.Items.Count - 1
                ' Each five-character chunk of perc is matched against the start of a List2 item's
                ' text.
                If Strings.Left(List2.GetItemText(List2.Items(K)), 5) = ElePerc Then
                    List2.SetSelected(K, True)
                    Exit For
                End If
            Next
        Next
        ' The flag is restored before List_Click, so the percipienti list is rebuilt once from the
        ' final selection.
        AggiornaList = True
        List_Click(1)
    End Sub

    ' funzioni di llavoro con le liste
    Private Sub cmdTutte_Click(ByVal Index As Integer)
        ' Index picks the action. 0 selects every erogante and disables the percipienti lists. 1
        ' and 4 select all of List2 or List3, or only the first entry when stTutti is set. 2 and 5
        ' clear List2 or List3. 3 clears List1.
        Dim ii As Long
        Select Case Index
            Case 0
                ElencoEroganti = ""
                List2.Items.Clear()
                List2.Enabled = False
                List3.Items.Clear()
                List3.Enabled = False
                cmdTuttiP.Enabled = False
                AggiornaList = False
                For ii = 0 To List1.Items.Count - 1
                    List1.SetSelected(ii, True)
                    ' The code is taken from the side of the item text that matches the current
                    ' ordering, as in CaricaEroganti.
                    ElencoEroganti = ElencoEroganti & IIf(OrdinEA.Checked, Strings.Right(List1.Items(ii), 3), Strings.Left(List1.Items(ii), 3))
                Next
                AggiornaList = True
            Case 1
                ElencoPercipienti = ""
                If stTutti Then
                    AggiornaList = False
                    List2.SetSelected(0, True)
                    For ii = 1 To List2.Items.Count - 1
                        List2.SetSelected(0, False)
                    Next
                    ElencoPercipienti = sForm
                    AggiornaList = True
                Else

                    If List2.Items.Count > 0 Then

                        AggiornaList = False
                        For ii = 0 To List2.Items.Count - 1
                            ' The rightmost 16 characters of each item's text are appended with no
                            ' separator.
                            ElencoPercipienti = ElencoPercipienti & Strings.Right(List2.Items(ii), 16)
                            List2.SetSelected(ii, True)
                        Next
                        AggiornaList = True
                    End If
                End If
            Case 2
                ElencoPercipienti = ""
                AggiornaList = False
                For ii = 0 To List2.Items.Count - 1
                    List2.SetSelected(ii, False)
                Next
                AggiornaList = True
            Case 3
                ElencoEroganti = ""
                ElencoPercipienti = ""
                AggiornaList = False
                For ii = 0 To List1.Items.Count - 1
                    List1.SetSelected(ii, False)
                Next
                AggiornaList = True
                ' Counters are refreshed here because the flag kept List_Click from running.
                AggiornaQuanti()
            Case 4
                ElencoPercipientiCert = ""
                If stTutti Then
                    AggiornaList = False
                    List3.SetSelected(0, True)
                    For ii = 1 To List3.Items.Count - 1
                        List3.SetSelected(ii, False)
                    Next

                    ElencoPercipientiCert = sForm
                    AggiornaList = True
                Else

                    If List3.Items.Count > 0 Then

                        AggiornaList = False
                        For ii = 0 To List3.Items.Count - 1
                            ElencoPercipientiCert = ElencoPercipientiCert & Strings.Right(List3.Items(ii), 16)
                            List3.SetSelected(ii, True)
                        Next
                        AggiornaList = True
                    End If
                End If


            Case 5
                ElencoPercipientiCert = ""
                AggiornaList = False
                For ii = 0 To List3.Items.Count - 1
                    List3.SetSelected(ii, False)
                Next
                AggiornaList = True
        End Select
    End Sub
    ''' <summary>
    ''' Writes "Selezionati n di m" for List2, List1 and List3.
    ''' </summary>
    Private Sub AggiornaQuanti()
        lblQuanti.Text = "Selezionati " & CInt(List2.SelectedItems.Count) & " di " & List2.Items.Count
        lblQuantiE.Text = "Selezionati " & CInt(List1.SelectedItems.Count) & " di " & List1.Items.Count
        lblQuantiC.Text = "Selezionati " & CInt(List3.SelectedItems.Count) & " di " & List3.Items.Count
    End Sub

    ''' <summary>
    ''' Index 0 rebuilds ElencoEroganti and reloads percipienti. Index 1 rebuilds ElencoPercipienti
    ''' from List2 and index 2 rebuilds ElencoPercipientiCert from List3. Each branch raises
    ''' SceltaEffettuata. Nothing happens while AggiornaList is False.
    ''' </summary>
    Private Sub CreaListeEroPerc(ByVal Index As Integer)
        Dim i As Integer
        Dim K As Integer

        Dim EP As String
        Dim EpC As String

        EP = ElencoPercipienti
        EpC = ElencoPercipientiCert
        K = 0
        If AggiornaList Then
            Select Case Index
                Case 0
                    ElencoEroganti = ""
                    For Each Item In List1.SelectedItems
                        ' K counts the selected eroganti; only K = 1 loads and enables the
                        ' percipienti lists.
                        K += 1
                        ElencoEroganti = ElencoEroganti & Format(CType(CType(Item, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
                    Next
                    testoricerca = ""
                    If K = 1 Then
                        ' Erog is kept as the three-digit string and converted to Integer when
                        ' passed to the Carica calls, e.g. "012" becomes 12.
                        Erog = Format(CType(CType(List1.SelectedItem, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
                        If CaricaPerc Then
                            CaricaPercipienti(Erog)
                            List2.Enabled = True
                            cmdTuttiP.Enabled = True
                        End If
                        If CaricaPercCert Then
                            CaricaPercipientiCert(Erog)
                            List3.Enabled = True
                            cmdTuttiP.Enabled = True
                        End If
                    Else
                        ' With zero or several eroganti, both tables are refilled for erogante -1
                        ' and the lists are disabled.
                        ElencoPercipienti = ""
                        CaricaPercipienti(-1)
                        CaricaPercipientiCert(-1)
                        List2.Enabled = False
                        List3.Enabled = False
                        cmdTuttiP.Enabled = False
                    End If
                    RaiseEvent SceltaEffettuata()

                Case 1
                    ElencoPercipienti = ""
                    ' In a multi-select list SelectedIndex is the lowest selected index, so 0
                    ' means the first entry is among the selection; the others are then deselected
                    ' and sForm is stored.
                    If stTutti And List2.SelectedIndex = 0 Then
                        If List2.GetSelected(0) Then
                            For i = 1 To List2.Items.Count - 1
                                List2.SetSelected(i, False)
                            Next
                            ElencoPercipienti = sForm

                        End If

                    Else


                        For Each item In List2.SelectedItems
                            ' Codes are joined with no separator, matching the 16-character split
                            ' in ElencoPercV.
                            ElencoPercipienti += CType(CType(item, System.Data.DataRowView).Row, DataSet1.MOD_CURow).CodFisc
                        Next
                    End If
                    RaiseEvent SceltaEffettuata()

                Case 2

                    ElencoPercipientiCert = ""
                    If stTutti And List3.SelectedIndex = 0 Then
                        If List3.GetSelected(0) Then
                            For i = 1 To List3.Items.Count - 1
                                List3.SetSelected(i, False)
                            Next

                            ElencoPercipientiCert = sForm
                        End If
                    Else


                        For Each item In List3.SelectedItems()
                            ' A comma follows each code, matching the 17-character step in
                            ' ElencoPercCertV.
                            ElencoPercipientiCert = ElencoPercipientiCert & CType(CType(item, System.Data.DataRowView).Row, DataSet1.MOD_CU_CertRow).CodFisc & ","
                        Next
                    End If

                    RaiseEvent SceltaEffettuata()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the selection strings for the given list, then refreshes all three counters.
    ''' </summary>
    Private Sub List_Click(ByVal Index As Integer)

        CreaListeEroPerc(Index)
        AggiornaQuanti()
    End Sub

    '' routine di processo dell'oggetto

    '' scelta carica eroganti/percipienti
    Private Sub Ordine_Click(ByVal Index As Integer)

        CaricaEroganti(m_IDUtente)

    End Sub

    ''' <summary>
    ''' Both ordering options reload List1 in the new order and reapply the default erogante.
    ''' </summary>
    Private Sub OrdinE_Click(sender As Object, e As EventArgs) Handles OrdinEA.Click, OrdinEC.Click
        Ordine_Click(0)
    End Sub

    ''' <summary>
    ''' Selects all of List3 through case 4 of cmdTutte_Click.
    ''' </summary>
    Private Sub cmdTuttiA_Click(sender As Object, e As EventArgs) Handles cmdTuttiA.Click
        cmdTutte_Click(4)
    End Sub


    '' routine di avvio dell'oggetto
    Public Sub Init(ByVal ErogDefault As Integer, ByVal SceltaPerc As Boolean, ByVal SceltaPercCert As Boolean, ByVal ConnectionStringCOR As String, ByVal ConnectionStringTMP As String, ByVal ConnectionStringCU As String, ByVal Anno As String, IDUtente As Integer, Optional ByVal vuoto As Boolean = False, Optional ByVal ElencoE As String = "", Optional ByVal ElencoP As String = "")

        ' Only ConnectionStringCU is kept, as ConnString, and every adapter fill uses it with
        ' m_Anno and m_IDUtente, so Init must run before any list is loaded.
        testoricerca = ""
        ErogDef = Format(ErogDefault, "000")
        ElencoEroganti = ErogDef
        m_Anno = Anno
        m_IDUtente = IDUtente
        ConnString = ConnectionStringCU
        Vuoti = vuoto
        'imposta oggetti
        CaricaPerc = SceltaPerc
        CaricaPercCert = SceltaPercCert
        ' SceltaPerc False hides the whole percipienti area, including List3.
        Select Case SceltaPerc
            Case False
                Label2.Visible = False
                cmdTuttiP.Visible = False
                List2.Visible = False
                cmdTuttiA.Visible = False
                List3.Visible = False
                chkCessati.Visible = False
                lblQuanti.Visible = False
                FrameSel.Visible = False
                FrameSelAutonomo.Visible = False
            Case True
                Label2.Visible = True
                cmdTuttiP.Visible = True
                List2.Visible = True
                Label2.Visible = True
                cmdTuttiA.Visible = True
                List3.Visible = True
                chkCessati.Visible = False
                lblQuanti.Visible = True
                FrameSel.Visible = True
                FrameSelAutonomo.Visible = True
        End Select
        ' These lines run after the Select, so List3 and its controls follow SceltaPercCert even
        ' when SceltaPerc is False.
        Label3.Visible = SceltaPercCert
        cmdTuttiA.Visible = SceltaPercCert
        List3.Visible = SceltaPercCert
        lblQuantiC.Visible = SceltaPercCert
        FrameSelAutonomo.Visible = SceltaPercCert
        CaricaEroganti(m_IDUtente)
        ' An earlier selection is restored only when both strings are given; ElencoEroganti then
        ' takes ElencoE instead of the default.
        If ElencoE <> "" And ElencoP <> "" Then
            ElencoEroganti = ElencoE
            SelErogDefault(ElencoE, ElencoP)
        End If

    End Sub

#Region "Properties"
    ''' <summary>
    ''' The raw string of three-digit codes, e.g. "005012".
    ''' </summary>
    Public Property ElencoErog() As String
        Get
            Return ElencoEroganti
        End Get
        Set(value As String)
            ElencoEroganti = value
        End Set
    End Property

    ''' <summary>
    ''' Val drops leading zeros from each three-character chunk, so "005012" becomes "5,12"; an
    ''' empty string gives "".
    ''' </summary>
    Public ReadOnly Property ElencoErogV() As String
        Get
            Dim i As Long
            Dim ElencoTempE As String = ""
            For i = 1 To Len(ElencoEroganti) Step 3
                If ElencoTempE <> "" Then ElencoTempE = ElencoTempE & ","
                ElencoTempE = ElencoTempE & Val(Mid(ElencoEroganti, i, 3))
            Next
            Return ElencoTempE
        End Get
    End Property

    ''' <summary>
    ''' The getter first rebuilds from List2, so while AggiornaList is True a value set here is
    ''' replaced on the next read.
    ''' </summary>
    Public Property ElencoPerc() As String
        Get
            CreaListeEroPerc(1)
            Return ElencoPercipienti
        End Get
        Set(value As String)
            ElencoPercipienti = value
        End Set
    End Property

    ''' <summary>
    ''' Like ElencoPerc, the getter rebuilds from List3 before returning, overwriting any value set
    ''' earlier when AggiornaList is True.
    ''' </summary>
    Public Property ElencoPercCert() As String
        Get
            CreaListeEroPerc(2)
            Return ElencoPercipientiCert
        End Get
        Set(value As String)
            ElencoPercipientiCert = value
        End Set
    End Property
#End Region





    ''' <summary>
    ''' Selects every erogante with the flag off, so CreaListeEroPerc and SceltaEffettuata do not
    ''' run. When List2 is visible, MOD_CU is emptied through erogante -1 and List2 is disabled.
    ''' </summary>
    Private Sub cmdTuttiE_Click(sender As Object, e As EventArgs) Handles cmdTuttiE.Click
        Dim i As Integer
        ElencoEroganti = ""
        If List2.Visible Then
            CaricaPercipienti(-1)
            List2.Enabled = False
            cmdTuttiP.Enabled = False
        End If
        AggiornaList = False
        For i = 0 To List1.Items.Count - 1
            List1.SetSelected(i, True)
            ElencoEroganti = ElencoEroganti & Format(CType(CType(List1.Items(i), System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
        Next
        AggiornaList = True

    End Sub

    ''' <summary>
    ''' Same as case 1 of cmdTutte_Click, but builds the string from the CodFisc of the rows rather
    ''' than the item text, and raises SceltaEffettuata.
    ''' </summary>
    Private Sub cmdTuttiP_Click(sender As Object, e As EventArgs) Handles cmdTuttiP.Click
        Dim i As Integer
        ElencoPercipienti = ""
        If stTutti Then
            AggiornaList = False
            List2.SetSelected(0, True)
            For i = 1 To List2.Items.Count - 1
                List2.SetSelected(i, False)
            Next
            ElencoPercipienti = sForm
            AggiornaList = True
        Else

            If List2.Items.Count > 0 Then

                AggiornaList = False
                For i = 0 To List2.Items.Count - 1
                    List2.SetSelected(i, True)
                Next
                For Each item In List2.SelectedItems
                    ElencoPercipienti = ElencoPercipienti & CType(CType(item, System.Data.DataRowView).Row, DataSet1.MOD_CURow).CodFisc
                Next
                AggiornaList = True
            End If
        End If
        RaiseEvent SceltaEffettuata()
    End Sub
    ''' <summary>
    ''' Lets the host rebuild ElencoEroganti and reload the percipienti from the current List1
    ''' selection.
    ''' </summary>
    Public Sub AggElencoErog()
        CreaListeEroPerc(0)
    End Sub

    ''' <summary>
    ''' Splits ElencoPercipienti every 16 characters and always ends with a comma: codes A and B
    ''' give "A,B,", and an empty list gives ",".
    ''' </summary>
    Public ReadOnly Property ElencoPercV() As String
        Get
            Dim ElencoTempP As String = ""
            Dim i As Integer
            CreaListeEroPerc(1)
            For i = 1 To Len(ElencoPercipienti) Step 16
                If ElencoTempP <> "" Then ElencoTempP = ElencoTempP & ","
                ElencoTempP = ElencoTempP & Mid(ElencoPercipienti, i, 16)
            Next
            Return ElencoTempP & ","
        End Get
    End Property


    ''' <summary>
    ''' Same split as ElencoPercV, skipping the comma stored after each code, and with no trailing
    ''' comma. An empty list gives "".
    ''' </summary>
    Public ReadOnly Property ElencoPercCertV() As String
        Get
            Dim i As Integer
            Dim ElencoTempC As String = ""
            CreaListeEroPerc(2)
            For i = 1 To Len(ElencoPercipientiCert) Step 17
                If ElencoTempC <> "" Then ElencoTempC = ElencoTempC & ","
                ElencoTempC = ElencoTempC & Mid(ElencoPercipientiCert, i, 16)
            Next
            Return ElencoTempC
        End Get
    End Property


    ''' <summary>
    ''' The setter copies the color to the frames, labels and options; the getter reads only the
    ''' control's own BackColor.
    ''' </summary>
    Public Property BackCol() As Color
        Get
            Return Me.BackColor
        End Get
        Set(value As Color)
            Me.BackColor = value
            Frame1.BackColor = value
            Label1.BackColor = value
            Label2.BackColor = value
            Label3.BackColor = value
            OrdinEA.BackColor = value
            OrdinEC.BackColor = value
            chkCessati.BackColor = value
            lblQuanti.BackColor = value
            lblQuantiE.BackColor = value
            lblQuantiC.BackColor = value
            FrameSel.BackColor = value
            FrameSelAutonomo.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads Frame1, so it reflects the last value set here only while Frame1 is not
    ''' changed elsewhere.
    ''' </summary>
    Public Property ForeCol() As Color
        Get
            Return Frame1.ForeColor
        End Get
        Set(value As Color)
            Frame1.ForeColor = value
            Label1.ForeColor = value
            Label2.ForeColor = value
            Label3.ForeColor = value
            OrdinEC.ForeColor = value
            OrdinEA.ForeColor = value
            FrameSel.ForeColor = value
            FrameSelAutonomo.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Colors the ordering options and the three counters; the getter reads OrdinEA.
    ''' </summary>
    Public Property ColoreScritte() As Color
        Get
            Return OrdinEA.ForeColor
        End Get
        Set(value As Color)
            OrdinEA.ForeColor = value
            OrdinEC.ForeColor = value
            lblQuantiE.ForeColor = value
            lblQuanti.ForeColor = value
            lblQuantiC.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the List2 entry whose text exactly matches the upper-cased combo text, then clears the
    ''' combo so the same entry can be picked again. Since the List2 handler is empty,
    ''' ElencoPercipienti only catches up when ElencoPerc or ElencoPercV is read.
    ''' </summary>
    Private Sub txtPerc_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtPerc.SelectedValueChanged
        If txtPerc.Text <> "" Then
            Dim i As Integer
            i = List2.FindStringExact(UCase(txtPerc.Text))

            If i >= 0 Then
                List2.SetSelected(i, True)
            End If

            txtPerc.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as txtPerc, on List3; ElencoPercipientiCert catches up when ElencoPercCert or
    ''' ElencoPercCertV is read.
    ''' </summary>
    Private Sub txtAutonomo_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtAutonomo.SelectedValueChanged
        If txtAutonomo.Text <> "" Then
            Dim i As Integer = List3.FindStringExact(UCase(txtAutonomo.Text))

            If i >= 0 Then
                List3.SetSelected(i, True)
            End If
            txtAutonomo.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Every List1 change goes through List_Click(0), which does nothing while AggiornaList is
    ''' False.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List1.SelectedIndexChanged
        List_Click(0)
    End Sub

    ''' <summary>
    ''' Nothing runs here; the List2 selection is read by the ElencoPerc getters instead.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Nothing runs here; the List3 selection is read by the ElencoPercCert getters instead.
    ''' </summary>
    Private Sub List3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List3.SelectedIndexChanged

    End Sub
End Class
