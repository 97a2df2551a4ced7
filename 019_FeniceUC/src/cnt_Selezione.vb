' Lets the user pick erogante codes in List1 and payees in List2, and exposes the choice as
' fixed-width code strings: three digits per erogante in ElencoErog and five per payee in
' ElencoPerc, with comma-separated numeric forms in ElencoErogV and ElencoPercV. Init must run
' first, because it stores the connection strings, picks the mode, fills List1 and applies any
' preselection. Mode 0 reads G_AnaErog and Z_AnaDP; mode 1 reads the Cert queries and the parcel
' view for AnnoRif. Every selection change goes through List_Click, which rebuilds the strings,
' reloads List2 when exactly one erogante is chosen, and raises SceltaEffettuata. Bulk selections
' clear AggiornaList so that the change event fired by each item is ignored.
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Data
Public Class cnt_Selezione
    Implements INotifyPropertyChanged
    ''' <summary>
    ''' 1 when ArchiE is chosen and 0 for ArchiP. The payee queries themselves test ArchiP.Checked,
    ''' not this field.
    ''' </summary>
    Dim TipoArchivio As Integer
    ''' <summary>
    ''' Concatenated three-digit erogante codes, with no separator; for example, codes 1 and 12 give
    ''' "001012".
    ''' </summary>
    Dim ElencoEroganti As String
    ''' <summary>
    ''' Concatenated five-digit payee codes, or the fixed string "00000" when stTutti is on and only
    ''' the first payee is taken.
    ''' </summary>
    Dim ElencoPercipienti As String
    Dim ErogDef As String
    ''' <summary>
    ''' While False, List_Click ignores selection events, so programmatic SetSelected loops neither
    ''' rebuild the code strings nor raise SceltaEffettuata for every item.
    ''' </summary>
    Dim AggiornaList As Boolean
    Dim Erog As String
    ''' <summary>
    ''' Set from SceltaPerc in Init; when False, choosing one erogante does not load or enable the
    ''' payee list.
    ''' </summary>
    Dim CaricaPerc As Boolean
    Dim Vuoti As Boolean
    Dim stTutti As Boolean
    Dim testoricerca As String
    Public Event SceltaEffettuata()
    ''' <summary>
    ''' The erogante whose payees CaricaPercipienti queries. That routine reads this field, not its
    ''' own argument, so callers must set it before calling.
    ''' </summary>
    Dim CodErogante As Integer
    Dim ConnString As String
    Dim GlobConnStringCOR As String
    Dim GlobConnStringTMP As String
    Dim GlobConnStringCU As String
    ''' <summary>
    ''' 0 selects the G_AnaErog/Z_AnaDP queries, and 1 selects the Cert queries and the parcel view.
    ''' Init sets 1 only for Tipo 7.
    ''' </summary>
    Dim tipoSelezione As Integer = 0
    Dim AnnoRif As String = ""

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
    End Sub
    ''' <summary>
    ''' Tutti arrives as Object and is converted to Boolean on assignment, so the caller can switch
    ''' the "00000" all-payees behaviour before the reload.
    ''' </summary>
    Public Sub AggiornaLista(Optional Tutti As Object = False)
        stTutti = Tutti
        CaricaEroganti()
    End Sub
    ''' <summary>
    ''' Refills the erogante table through the adapter. FillA/FillC or their Cert variants are
    ''' picked by OrdinEA and tipoSelezione. It then forgets the previous erogante selection.
    ''' </summary>
    Private Sub CaricaEroganti()
        'Carica la lista degli eroganti per database 1
        G_AnaErogTableAdapter.Connection.ConnectionString = ConnString
        Select Case tipoSelezione
            Case 0
                If OrdinEA.Checked Then
                    Me.G_AnaErogTableAdapter.FillA(Me.DataSet1.G_AnaErog)
                Else
                    Me.G_AnaErogTableAdapter.FillC(Me.DataSet1.G_AnaErog)
                End If
            Case 1
                If OrdinEA.Checked Then
                    Me.G_AnaErogTableAdapter.FillACert(Me.DataSet1.G_AnaErog)
                Else
                    Me.G_AnaErogTableAdapter.FillCCert(Me.DataSet1.G_AnaErog)
                End If
        End Select


        ElencoEroganti = ""
        List1.SelectedIndex = -1
        ' From here on, user clicks in either list are handled by List_Click.
        AggiornaList = True

    End Sub
    ''' <summary>
    ''' Same refill as the overload above, but through the user-filtered queries. Init uses it when
    ''' IdUtente is not -1.
    ''' </summary>
    Private Sub CaricaEroganti(IDUtente As Integer)
        'Carica la lista degli eroganti per database 1
        G_AnaErogTableAdapter.Connection.ConnectionString = ConnString
        Select Case tipoSelezione
            Case 0
                If OrdinEA.Checked Then
                    Me.G_AnaErogTableAdapter.FillAidUtente(Me.DataSet1.G_AnaErog, IDUtente)
                Else
                    Me.G_AnaErogTableAdapter.FillCidUtente(Me.DataSet1.G_AnaErog, IDUtente)
                End If
            Case 1
                If OrdinEA.Checked Then
                    Me.G_AnaErogTableAdapter.FillAIDUtenteCert(Me.DataSet1.G_AnaErog, IDUtente)
                Else
                    Me.G_AnaErogTableAdapter.FillCIDUtenteCert(Me.DataSet1.G_AnaErog, IDUtente)
                End If
        End Select


        ElencoEroganti = ""
        List1.SelectedIndex = -1
        AggiornaList = True
    End Sub

    ''' <summary>
    ''' Erog only decides between a real load (&gt; 0) and an empty list (0 or -1, as used when
    ''' several or no eroganti are selected). The query itself uses CodErogante.
    ''' </summary>
    Private Sub CaricaPercipienti(ByVal Erog As Integer)


        Dim i As Integer
        Dim temp As Object
        Dim stringa As String
        Dim Cont As Integer
        stringa = ""

        Me.Cursor = Cursors.WaitCursor
        ElencoPercipienti = ""
        Select Case tipoSelezione
            Case 0
                ' Four Z_AnaDP queries are chosen from two radio groups: ArchiP for the archive
                ' and OrdinPA for the order.
                If Erog > 0 Then
                    If ArchiP.Checked Then
                        If OrdinPA.Checked Then
                            Me.Z_AnaDPTableAdapter.Connection.ConnectionString = ConnString
                            Me.Z_AnaDPTableAdapter.FillAN(Me.DataSet1.Z_AnaDP, CodErogante)
                        Else
                            Me.Z_AnaDPTableAdapter.Connection.ConnectionString = ConnString
                            Me.Z_AnaDPTableAdapter.FillCN(Me.DataSet1.Z_AnaDP, CodErogante)
                        End If
                    Else
                        If OrdinPA.Checked Then
                            Me.Z_AnaDPTableAdapter.Connection.ConnectionString = ConnString
                            Me.Z_AnaDPTableAdapter.FillAE(Me.DataSet1.Z_AnaDP, CodErogante)
                        Else
                            Me.Z_AnaDPTableAdapter.Connection.ConnectionString = ConnString
                            Me.Z_AnaDPTableAdapter.FillCE(Me.DataSet1.Z_AnaDP, CodErogante)

                        End If
                    End If
                Else
                    Me.Z_AnaDPTableAdapter.Connection.ConnectionString = ConnString
                    Me.Z_AnaDPTableAdapter.FillVoid(Me.DataSet1.Z_AnaDP)
                End If
            Case 1
                ' In mode 1, List2 is rebound to a freshly fetched view table. It always uses the
                ' COR connection string, whatever ConnString holds.
                Dim ViewAdp As New DataSet1TableAdapters.vw_C_Anagrafica_ParcelleTableAdapter
                Dim ViewTable As New DataSet1.vw_C_Anagrafica_ParcelleDataTable
                ' The members are cleared before DataSource changes and set again afterwards, so
                ' the binding never looks up IDPercipiente/Cono on a table that lacks them.
                List2.ValueMember = Nothing
                List2.DisplayMember = Nothing

                ViewAdp.Connection.ConnectionString = GlobConnStringCOR
                If Erog > 0 Then
                    If OrdinPA.Checked Then
                        ViewTable = ViewAdp.GetDataByCaricaPercA(CodErogante, AnnoRif)
                        List2.DataSource = ViewTable
                    Else
                        ViewTable = ViewAdp.GetDataByCaricaPercN(CodErogante, AnnoRif)
                        List2.DataSource = ViewTable
                    End If
                Else
                    ' Querying with code 0 stands in for "no erogante" in mode 1, where mode 0
                    ' uses FillVoid.
                    ViewTable = ViewAdp.GetDataByCaricaPercN(0, AnnoRif)
                    List2.DataSource = ViewTable
                End If

                List2.ValueMember = "IDPercipiente"
                List2.DisplayMember = "Cono"

        End Select

        List2.SelectedIndex = -1
        ' The refill selected the first payee on the way (SelectedValueChanged): none is handed on until one is clicked.
        ElencoPercipienti = ""
        ' txtPerc shares List2's data, so it is cleared as well, leaving the search box with
        ' nothing chosen after a reload.
        txtPerc.SelectedIndex = -1
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Erog holds three-digit codes and perc five-digit ones. For example, "001012" runs i over 0
    ''' and 1, which reads "001" then "012". Each code selects the first List1 row whose c column
    ''' starts with it.
    ''' </summary>
    Private Sub SelErogDefault(ByVal Erog As Object, perc As Object)
        'Seleziona la lista degli eroganti per database 1
        Dim i As Integer
        Dim CodeProv As String
        Dim temp As Object
        Dim Centrale As Boolean
        ' Selection events are muted so that each SetSelected does not reload payees or raise the
        ' event midway.
        AggiornaList = False
        For i = 0 To Len(Erog) / 3 - 1
            CodeProv = Mid(Erog, 1 + i * 3, 3)
            For b As Integer = 0 To List1.Items.Count - 1
                If Strings.Left(List1.Items(b).row.c, 3) = CodeProv Then
                    List1.SetSelected(b, True)
                    Exit For
                End If
            Next b
        Next i
        ' Only a single preselected erogante loads its payees. CInt("012") gives 12, and the
        ' string argument is converted to Integer for the > 0 test.
        If Len(Erog) = 3 Then
            CodErogante = CInt(Erog)
            CaricaPercipienti(Erog)
        End If

        For i = 0 To Len(perc) / 5 - 1
            CodeProv = Mid(CStr(perc), 1 + i * 5, 5)
            For j As Integer = 0 To List2.Items.Count - 1
                If CodicePerc(List2.Items(j)) = CodeProv Then
                    List2.SetSelected(j, True)
                    Exit For
                End If
            Next j
        Next i
        AggiornaList = True

        ' Preselected payees were set while muted, so List_Click(1) is called directly to build
        ' ElencoPercipienti from them and to raise SceltaEffettuata once.
        List_Click(1)


    End Sub

    ''' <summary>
    ''' Switching archive reloads the payees only when an erogante is selected and the payee frame
    ''' is active.
    ''' </summary>
    Private Sub ArchiE_Click(sender As Object, e As EventArgs) Handles ArchiE.Click
        TipoArchivio = 1
        If List1.SelectedItem Is Nothing Then Exit Sub
        Dim ErogNew As Integer = CType(CType(List1.SelectedItem, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante
        If Frame2.Enabled And CaricaPerc Then
            CaricaPercipienti(ErogNew)
        End If
    End Sub

    Private Sub ArchiP_Click(sender As Object, e As EventArgs) Handles ArchiP.Click
        TipoArchivio = 0
        If List1.SelectedItem Is Nothing Then Exit Sub
        Dim ErogNew As Integer = CType(CType(List1.SelectedItem, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante
        If Frame2.Enabled And CaricaPerc Then
            CaricaPercipienti(ErogNew)
        End If
    End Sub

    ''' <summary>
    ''' Empties and disables the payee side first, then selects every erogante while muted, building
    ''' the three-digit string directly. No SceltaEffettuata is raised here.
    ''' </summary>
    Private Sub cmdTuttiE_Click(sender As Object, e As EventArgs) Handles cmdTuttiE.Click
        Dim i As Integer

        ElencoEroganti = ""
        If List2.Visible Then
            CaricaPercipienti(-1)
            List2.Enabled = False
            cmdTuttiP.Enabled = False
            Frame2.Enabled = False

        End If
        AggiornaList = False
        For i = 0 To List1.Items.Count - 1
            List1.SetSelected(i, True)
            ElencoEroganti = ElencoEroganti & Format(CType(CType(List1.Items(i), System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
        Next i
        AggiornaList = True
    End Sub

    Private Sub cmdTuttiP_Click(sender As Object, e As EventArgs) Handles cmdTuttiP.Click
        Dim i As Integer
        Dim TempSelezione As String
        Dim Item As Object

        ElencoPercipienti = ""


        ' With stTutti on, "all" means only the first payee selected plus the fixed code "00000",
        ' not every row.
        If stTutti Then
            AggiornaList = False

            List2.SetSelected(0, True)

            For i = 1 To List2.Items.Count - 1

                List2.SetSelected(i, False)
            Next i
            ElencoPercipienti = "00000"
            AggiornaList = True

        Else

            If List2.Items.Count > 0 Then

                AggiornaList = False


                For i = 0 To List2.Items.Count - 1
                    List2.SetSelected(i, True)
                Next i
                ' The string is rebuilt from SelectedItems, so it follows List2's display order.
                For Each Item In List2.SelectedItems
                    ElencoPercipienti = ElencoPercipienti & CodicePerc(Item)
                Next
                AggiornaList = True
            End If
        End If
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Clears every payee selection while muted, then reports the empty choice once.
    ''' </summary>
    Private Sub cmdTuttiA_Click(sender As Object, e As EventArgs) Handles cmdTuttiA.Click
        Dim i As Integer

        ElencoPercipienti = ""
        AggiornaList = False

        For i = 0 To List2.Items.Count - 1
            List2.SetSelected(i, False)
        Next i
        AggiornaList = True
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Index 0 handles List1 and index 1 handles List2. Both end by raising SceltaEffettuata, but
    ''' only while AggiornaList is True.
    ''' </summary>
    Private Sub List_Click(ByVal index As Integer)
        Dim i As Integer = 0
        Dim ii As Integer
        Dim Item As Object
        If AggiornaList Then
            Select Case index
                Case 0
                    'Lista Eroganti
                    ElencoEroganti = ""
                    For Each Item In List1.SelectedItems
                        i = i + 1
                        ElencoEroganti = ElencoEroganti & Format(CType(CType(Item, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
                    Next

                    testoricerca = ""

                    ' Exactly one selected erogante loads and enables its payees. Any other count
                    ' empties and disables the payee side, because a payee list belongs to a
                    ' single erogante.
                    If i = 1 Then
                        ' Format gives a string such as "012", which is converted back to 12 when
                        ' stored in the Integer field.
                        CodErogante = Format(CType(CType(List1.SelectedItem, System.Data.DataRowView).Row, DataSet1.G_AnaErogRow).CodErogante, "000")
                        If CaricaPerc Then
                            CaricaPercipienti(CodErogante)
                            List2.Enabled = True
                            cmdTuttiP.Enabled = True
                            Frame2.Enabled = True
                        End If


                    Else
                        ElencoPercipienti = ""
                        CaricaPercipienti(-1)
                        List2.Enabled = False
                        cmdTuttiP.Enabled = False
                        Frame2.Enabled = False
                    End If
                    RaiseEvent SceltaEffettuata()


                Case 1
                    'Lista Percipienti 
                    ElencoPercipienti = ""


                    ' When stTutti is on and the first row is chosen, the other rows are
                    ' deselected and "00000" is used. If row 0 is current but not selected, the
                    ' string stays empty.
                    If stTutti And List2.SelectedIndex = 0 Then
                        If List2.GetSelected(0) Then
                            AggiornaList = False
                            For i = 1 To List2.Items.Count - 1
                                List2.SetSelected(i, False)
                            Next i
                            AggiornaList = True
                            ElencoPercipienti = "00000"
                        End If
                    Else
                        For Each Item In List2.SelectedItems
                            ' The code column depends on the bound table: CodDipendente for
                            ' Z_AnaDP rows and IDPercipiente for view rows, each padded to five
                            ' digits.
                            Select Case tipoSelezione
                                Case 0
                                    ElencoPercipienti = ElencoPercipienti & Format(CType(CType(Item, System.Data.DataRowView).Row, DataSet1.Z_AnaDPRow).CodDipendente, "00000")
                                Case 1
                                    ElencoPercipienti = ElencoPercipienti + Format(CType(CType(Item, System.Data.DataRowView).Row, DataSet1.vw_C_Anagrafica_ParcelleRow).IDPercipiente, "00000")

                            End Select
                        Next
                    End If
                    RaiseEvent SceltaEffettuata()
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Both order buttons only trigger a reload; CaricaEroganti reads OrdinEA.Checked to pick the
    ''' query.
    ''' </summary>
    Private Sub OrdinEA_Click(sender As Object, e As EventArgs) Handles OrdinEA.Click
        CaricaEroganti()
    End Sub
    Private Sub OrdinEC_Click(sender As Object, e As EventArgs) Handles OrdinEC.Click
        CaricaEroganti()
    End Sub
    Private Sub OrdinPA_Click(sender As Object, e As EventArgs) Handles OrdinPA.Click
        ' The erogante code is read from List1's display text: the last three characters when
        ' OrdinEA is checked, otherwise the first three. The text is converted to Integer for the
        ' > 0 test only.
        If OrdinEA.Checked Then
            Erog = Strings.Right(List1.Text, 3)
        Else
            Erog = Strings.Left(List1.Text, 3)
        End If
        CaricaPercipienti(Erog)
    End Sub
    Private Sub OrdinPC_Click(sender As Object, e As EventArgs) Handles OrdinPC.Click

        If OrdinEA.Checked Then
            Erog = Strings.Right(List1.Text, 3)
        Else
            Erog = Strings.Left(List1.Text, 3)
        End If
        CaricaPercipienti(Erog)
    End Sub
    ''' <summary>
    ''' Call this before anything else. The connection strings, tipoSelezione and ConnString used by
    ''' every loader are set only here.
    ''' </summary>
    Sub Init(ByVal Tipo As Integer, ByVal ErogDefault As Integer, ByVal SceltaPerc As Boolean, ByVal ConnectionStringCOR As String, ByVal ConnectionStringTMP As String, ByVal ConnectionStringCU As String, Optional ByVal vuoto As Boolean = False,
           Optional ByVal ElencoErog As String = "", Optional ByVal ElencoPerc As String = "", Optional Tutti As Boolean = False, Optional TipoSelezione1 As SelectionMode = SelectionMode.MultiExtended,
             Optional TipoSelezione2 As SelectionMode = SelectionMode.MultiExtended, Optional IdUtente As Integer = -1, Optional PulsanteTuttiErog As Boolean = False, Optional Anno As String = "")

        'Stringa degli eroganti: codici di 3 cifre
        'Stringa dei percipienti: codici di 5 cifre

        '0 da eroganti e perc
        '1 da perc
        '2 new
        '3 certificati unici
        '4 Invio mail
        '5 stampe cedolini
        '6 Inview
        '7 Certificazioni
        'PulsanteTuttiErog Pulsante "Tutti gli eroganti"
        'Anno CertificazioniUniche
        vuoto = True
        GlobConnStringCOR = ConnectionStringCOR
        GlobConnStringTMP = ConnectionStringTMP
        GlobConnStringCU = ConnectionStringCU

        testoricerca = ""

        ' Set before the Select so that Tipo 5 can hide the button again afterwards.
        cmdTuttiE.Visible = PulsanteTuttiErog
        Select Case Tipo
            Case 0

                Frame3.Visible = True
                ArchiE.Checked = True
                TipoArchivio = 1
                tipoSelezione = 0
                ConnString = GlobConnStringCOR
            Case 1, 4, 6
                Frame3.Visible = False
                ArchiP.Checked = True
                TipoArchivio = 0
                tipoSelezione = 0
                ConnString = GlobConnStringCOR
            Case 2
                Frame3.Visible = False
                ArchiE.Checked = True
                TipoArchivio = 1
                tipoSelezione = 0
                ConnString = GlobConnStringCOR
            Case 3
                Frame3.Visible = True
                ArchiP.Checked = True
                TipoArchivio = 0
                tipoSelezione = 0
                ConnString = GlobConnStringCOR
            Case 5
                Frame3.Visible = False
                ArchiP.Checked = True
                TipoArchivio = 0
                tipoSelezione = 0
                cmdTuttiE.Visible = False
                Erog = ErogDefault
                ConnString = GlobConnStringCOR
            ' Mode 7 skips the archive radio buttons and switches to the Cert queries, the CU
            ' connection and the year in Anno.
            Case 7

                Frame3.Visible = False
                GDatabase.Visible = False
                FrameSel.Visible = True
                tipoSelezione = 1
                AnnoRif = Anno
                ConnString = GlobConnStringCU

            Case 8
                Frame3.Visible = True
                GDatabase.Visible = False
                ArchiE.Checked = True
                TipoArchivio = 1
                tipoSelezione = 0
                ConnString = GlobConnStringCOR

        End Select
        ' The selection modes are applied before the lists are filled and preselected, so
        ' SelErogDefault's multiple SetSelected calls follow the chosen mode.
        List1.SelectionMode = TipoSelezione1
        List2.SelectionMode = TipoSelezione2
        Vuoti = vuoto
        CaricaPerc = SceltaPerc
        Label2.Visible = SceltaPerc
        cmdTuttiP.Visible = SceltaPerc
        List2.Visible = SceltaPerc
        Frame2.Visible = SceltaPerc
        cmdTuttiA.Visible = SceltaPerc
        ' ErogDefault 7 gives "007". CaricaEroganti below then clears ElencoEroganti, so it ends
        ' up holding ElencoErog or "".
        ErogDef = Format(ErogDefault, "000")
        ElencoEroganti = ErogDef
        stTutti = Tutti
        If IdUtente <> -1 Then
            CaricaEroganti(IdUtente)
        Else
            CaricaEroganti()
        End If

        ' A preselection runs when either string is non-empty; an empty ElencoErog selects no
        ' erogante.
        If ElencoErog <> "" Or ElencoPerc <> "" Then
            ElencoEroganti = ElencoErog
            SelErogDefault(ElencoErog, ElencoPerc)
        End If


    End Sub

    ''' <summary>
    ''' Archive read for the payees (TipoArch): 0 is the permanent archive (ArchiP), 1 the
    ''' processed one (ArchiE).
    ''' </summary>
    Public Enum enumTipoArch
        EsecutoriDB = 0
    End Enum

    ''' <summary>
    ''' The setter only stores the value and notifies. It does not move the radio buttons or reload
    ''' payees.
    ''' </summary>
    Public Property TipoArch() As Integer
        Get
            Return TipoArchivio
        End Get
        Set(ByVal value As Integer)
            TipoArchivio = value
            Me.NotifyPropertyChanged("TipoArch")
        End Set
    End Property

    Public Property OrdiPerc() As Integer
        Get
            ' Returns 0 when OrdinPA is checked and 1 otherwise. In the setter, values other than
            ' 0 and 1 change nothing but still raise PropertyChanged.
            Return IIf(OrdinPA.Checked, 0, 1)
        End Get
        Set(ByVal value As Integer)
            Select Case value
                Case 0
                    OrdinPA.Checked = True
                Case 1
                    OrdinPC.Checked = True
                Case Else
            End Select
            Me.NotifyPropertyChanged("OrdiPerc")
        End Set
    End Property
    ''' <summary>
    ''' Setting this replaces the string without changing List1's selection, and the next List1
    ''' change rebuilds it.
    ''' </summary>
    Public Property ElencoErog() As String
        Get
            Return ElencoEroganti
        End Get
        Set(ByVal value As String)
            ElencoEroganti = value
            Me.NotifyPropertyChanged("ElencoErog")
        End Set
    End Property
    Public ReadOnly Property ElencoErogV() As String
        Get
            Dim I As Integer
            Dim Stmp As String
            Stmp = ""
            ' Steps through three-character slices; Val drops leading zeros, so "001012" gives
            ' "1,12".
            For I = 1 To Len(ElencoEroganti) Step 3
                If Stmp <> "" Then
                    Stmp = Stmp & ","
                End If
                Stmp = Stmp & Val(Mid(ElencoEroganti, I, 3))

            Next
            Return Stmp
        End Get
    End Property

    Public Property ElencoPerc() As String
        Get
            Return ElencoPercipienti
        End Get
        Set(ByVal value As String)
            ElencoPercipienti = value
            Me.NotifyPropertyChanged("ElencoPerc")
        End Set
    End Property
    Public ReadOnly Property ElencoPercV() As String
        Get
            Dim I As Integer
            Dim Stmp As String
            Stmp = ""
            ' The same conversion in five-character slices; "0004200007" gives "42,7".
            For I = 1 To Len(ElencoPercipienti) Step 5
                If Stmp <> "" Then
                    Stmp = Stmp & ","
                End If
                Stmp = Stmp & Val(Mid(ElencoPercipienti, I, 5))
            Next
            Return Stmp
        End Get
    End Property

    Private Sub txtPerc_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtPerc.SelectedValueChanged

        ' Only a choice the user makes in the search box selects a payee: the box shares List2's binding,
        ' so a click in List2 moves the box as well (and, under Mono, the reset below to the first payee).
        If txtPerc.Text <> "" And txtPerc.Focused Then
            ' Matches the upper-cased text against List2's display strings; nothing happens when
            ' no row matches.
            Dim iii As Integer = List2.FindStringExact(UCase(txtPerc.Text))
            If iii >= 0 Then
                List2.SetSelected(iii, True)

            End If


            ' Clearing the box lets the same name be picked again and still fire this handler.
            txtPerc.SelectedIndex = -1


        End If
    End Sub
    Public ReadOnly Property DatabaseSelezionato() As String
        Get
            If RBCorrente.Checked Then
                ' Assigning to the property name sets the value returned at End Get, so this
                ' branch still returns its string.
                DatabaseSelezionato = "APWCORRENTE"
            ElseIf RBTMP.Checked Then
                Return "APWTMP"
            ElseIf RBCU.Checked Then
                Return "APWCUD"
            Else
                Return ""
            End If

        End Get

    End Property


    ''' <summary>
    ''' Both lists funnel their selection changes into List_Click, where AggiornaList decides
    ''' whether they count.
    ''' </summary>
    Private Sub List1_SelectedValueChanged(sender As Object, e As EventArgs) Handles List1.SelectedValueChanged
        List_Click(0)
    End Sub

    Private Sub List2_SelectedValueChanged(sender As Object, e As EventArgs) Handles List2.SelectedValueChanged
        List_Click(1)
    End Sub

    ''' <summary>
    ''' Produces the five-digit code of a List2 row for the current mode; for example, IDPercipiente
    ''' 42 gives "00042".
    ''' </summary>
    Private Function CodicePerc(ByVal Item As Object) As String
        Dim Riga As DataRow = CType(Item, System.Data.DataRowView).Row
        If tipoSelezione = 1 Then
            Return Format(CType(Riga, DataSet1.vw_C_Anagrafica_ParcelleRow).IDPercipiente, "00000")
        End If
        Return Format(CType(Riga, DataSet1.Z_AnaDPRow).CodDipendente, "00000")
    End Function
End Class
