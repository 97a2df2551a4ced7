' A user control for picking eroganti in GridErog and percipienti in GridPerc, which returns the
' chosen codes through ElencoEroganti and ElencoPercipienti. Init must run first. It stores its
' arguments in Parametri, loads and binds the eroganti, restores the preselected rows, and then
' loads the percipienti of the selected erogante. Each change of erogante selection reloads
' GridPerc, and percipienti are queried for a single selected erogante or, when not exactly one is
' selected, for code 0. The AbilitaGet flags are turned off while the code itself changes grid
' selection or data source, so SelChange handlers do not rebuild the selected lists mid-update.
Imports SyriVio
Imports SyriVio.Models
Imports APWEntityExt
Imports EvmeLin
Imports EvmeLin.Models
Imports C1.Win.FlexGrid
Imports FeniceUCCore

Public Class ucSelezione

    ''' <summary>
    ''' Mirrors the APermanente and AElaborato radio buttons; TipoArchivio converts between the two.
    ''' </summary>
    Public Enum TipoArch
        Permanente = 0
        Elaborato = 1
    End Enum
    ''' <summary>
    ''' Passed to Init as Tipo to decide whether GBTipoArchivi is shown and which archive radio
    ''' starts checked.
    ''' </summary>
    Public Enum TipoSelezione
        ElaboratoScelta = 0
        Permanente = 1
        Elaborato = 2
        PermanenteScelta = 3
        PermanenteChiusura = 4
        PermanenteAbilitazioni = 6
        NascondiPercipienti = 7
    End Enum

    ''' <summary>
    ''' Column positions in GridErog, used both to label headers and to read cell values. Column 0
    ''' is left as a narrow 10-pixel column.
    ''' </summary>
    Private Enum ColonneErog
        CodErogante = 1
        CodEroganteF = 2
        Debr = 3
        Simbolo = 4
    End Enum
    ''' <summary>
    ''' Column positions in GridPerc. The hidden CodErogante, CodDipendente and Elaborato columns
    ''' are still read by position elsewhere.
    ''' </summary>
    Private Enum ColonnePerc
        CodErogante = 1
        CodDipendente = 2
        CodDipendenteF = 3
        Cono = 4
        DPCessazione = 5
        DPObbligoPresenze = 6
        DPUfficiale = 7
        Elaborato = 8
    End Enum
    ''' <summary>
    ''' listaEroganti and listaPercipienti hold every loaded row. The two Selezionati lists hold the
    ''' current picks and are rebuilt from the grids whenever selection changes.
    ''' </summary>
    Private listaEroganti As New List(Of GAnaErogSelettoreLista)
    Private listaPercipienti As New List(Of VwSelezionePercipienti)
    Private ErogantiSelezionati As New List(Of GAnaErogSelettoreLista)
    Private PercipientiSelezionati As New List(Of VwSelezionePercipienti)
    ''' <summary>
    ''' While False, GetErogantiSelezionati or GetPercipientiSelezionati leave their list untouched.
    ''' AbilitaGetEroganti also makes CaricaListaPercipienti skip its reload.
    ''' </summary>
    Private AbilitaGetEroganti As Boolean = True
    Private AbilitaGetPercipienti As Boolean = True

    ''' <summary>
    ''' Filled by Init: height 400 and width 960, or 360 when percipienti are hidden.
    ''' </summary>
    Public Dimensioni As New ObjProperty
    Private Parametri As New cParametri

    ''' <summary>
    ''' Reads the radio buttons. Setting a different value checks a radio, which raises
    ''' Check_CheckedChanged and rebinds GridPerc.
    ''' </summary>
    Public Property TipoArchivio As TipoArch
        Get
            Dim TA As TipoArch
            If APermanente.Checked Then
                TA = TipoArch.Permanente
            Else
                TA = TipoArch.Elaborato
            End If
            Return TA
        End Get
        Set(value As TipoArch)
            Select Case value
                Case 0
                    APermanente.Checked = True
                Case 1
                    AElaborato.Checked = True
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Builds a fresh list of codes on every read, in the order the items sit in
    ''' ErogantiSelezionati.
    ''' </summary>
    Public ReadOnly Property ElencoEroganti As List(Of Integer)
        Get
            Dim List As New List(Of Integer)
            For Each Obj As GAnaErogSelettoreLista In ErogantiSelezionati
                List.Add(Obj.CodErogante)
            Next
            Return List
        End Get
    End Property
    ''' <summary>
    ''' Same as ElencoEroganti but returns CodDipendente of each selected percipiente.
    ''' </summary>
    Public ReadOnly Property ElencoPercipienti As List(Of Integer)
        Get
            Dim List As New List(Of Integer)
            For Each Obj As VwSelezionePercipienti In PercipientiSelezionati
                List.Add(Obj.CodDipendente)
            Next
            Return List
        End Get
    End Property
    ''' <summary>
    ''' Holds the arguments given to Init so later reloads reuse the same connections and options.
    ''' </summary>
    Private Class cParametri
        Public Tipo As Integer
        Public ErogSelezionati As List(Of GAnaErogSelettoreLista)
        Public PercSelezionati As List(Of VwSelezionePercipienti)
        Public ConnString As String
        Public ConnStringGen As String
        Public IDUtente As Integer
        Public SingleErog As Boolean
        Public InserisciVuoti As Boolean
        Public OrdinaPercAlfabetico As Boolean

        Public PercipientiVisibili As Boolean
    End Class
    ''' <summary>
    ''' Order matters here. The eroganti must be bound before their selection is restored, and
    ''' percipienti must be loaded before PercSelezionati can be marked in GridPerc.
    ''' </summary>
    Public Sub Init(Tipo As Integer, ErogSelezionati As List(Of GAnaErogSelettoreLista), PercSelezionati As List(Of VwSelezionePercipienti),
                    ConnString As String, ConnStringGen As String, IDUtente As Integer,
                    Optional SingleErog As Boolean = False, Optional InserisciVuoti As Boolean = False, Optional OrdinaPercAlfabetico As Boolean = False)
        With Parametri
            .Tipo = Tipo
            .ErogSelezionati = ErogSelezionati
            .PercSelezionati = PercSelezionati
            .ConnString = ConnString
            .ConnStringGen = ConnStringGen
            .IDUtente = IDUtente
            .SingleErog = SingleErog
            .InserisciVuoti = InserisciVuoti
            .OrdinaPercAlfabetico = OrdinaPercAlfabetico

            .PercipientiVisibili = True
        End With

        ' Checking a radio here raises Check_CheckedChanged, which rebinds GridPerc from the
        ' still-empty listaPercipienti. The real load happens further down.
        Select Case Parametri.Tipo
            Case TipoSelezione.ElaboratoScelta
                GBTipoArchivi.Visible = True
                AElaborato.Checked = True
            Case TipoSelezione.Permanente
                GBTipoArchivi.Visible = False
                APermanente.Checked = True
            Case TipoSelezione.Elaborato
                GBTipoArchivi.Visible = False
                AElaborato.Checked = True
            Case TipoSelezione.PermanenteScelta
                GBTipoArchivi.Visible = True
                APermanente.Checked = True
            Case TipoSelezione.PermanenteChiusura
                GBTipoArchivi.Visible = False
                APermanente.Checked = True
            Case TipoSelezione.PermanenteAbilitazioni
                GBTipoArchivi.Visible = False
                APermanente.Checked = True
            Case TipoSelezione.NascondiPercipienti
                Parametri.PercipientiVisibili = False
        End Select

        With Dimensioni
            .Altezza = 400
            If Parametri.PercipientiVisibili Then
                .Larghezza = 960
            Else
                .Larghezza = 360
            End If
        End With

        ' Must come before SetErogantiSelezionati, which finds preselected codes by scanning the
        ' bound GridErog rows.
        CaricaListaEroganti(ConnStringGen, IDUtente)

        ' Only the first preselected erogante is kept. If the caller passes eroganti 5 and 9, only
        ' 5 is selected, and it is copied into the control's own list.
        If Parametri.SingleErog Then
            If Parametri.ErogSelezionati.Count > 0 Then
                ErogantiSelezionati.Clear()
                ErogantiSelezionati.Add(Parametri.ErogSelezionati(0))
            End If
            btnTuttiErog.Visible = False
            btnNessunoErog.Visible = False
        Else
            ' The caller's list object is adopted here, so later Clear and Add calls in
            ' GetErogantiSelezionati change the caller's list too.
            ErogantiSelezionati = Parametri.ErogSelezionati
        End If
        SetErogantiSelezionati()

        If OrdinaPercAlfabetico Then
            OPAlfabetico.Checked = True
        Else
            OPCodice.Checked = True
        End If
        ' Loads the percipienti of the erogante just restored. PercSelezionati is then adopted and
        ' marked by CodDipendente.
        CaricaListaPercipienti()
        SetGridPercipienti()
        PercipientiSelezionati = Parametri.PercSelezionati
        SetPercipientiSelezionati()

        ' Attaches the legend tooltip to btnLegendaColonne.
        With New clsToolTip
            Dim sTT As New C1.Win.SuperTooltip.C1SuperTooltip
            sTT.RemoveAll()
            sTT.SetToolTip(btnLegendaColonne, .CreateToolTip("LEGENDA COLONNE", "Fare clic per visualizzare la legenda delle colonne", 2))
        End With
    End Sub

    ''' <summary>
    ''' The subtraction removes header row 0. With 12 eroganti bound, Rows.Count is 13 and the label
    ''' reads "di 12". GridPerc counts only the rows currently shown.
    ''' </summary>
    Private Sub ContaSelezionati()
        lblErogSel.Text = "Selezionati " & ErogantiSelezionati.Count & " di " & GridErog.Rows.Count - 1
        lblPercSel.Text = "Selezionati " & PercipientiSelezionati.Count & " di " & GridPerc.Rows.Count - 1
    End Sub


#Region "Eroganti"
    ''' <summary>
    ''' Eroganti listed for IDUtente in AUtentiEroganti are excluded from the list. A user with no
    ''' such rows sees every erogante. Rows with an empty Debr are skipped unless InserisciVuoti is
    ''' set.
    ''' </summary>
    Private Sub CaricaListaEroganti(ConnStringGen As String, IDUtente As Integer)
        listaEroganti.Clear()
        Try
            Using ctxGEN As New APWGENContext(ConnStringGen)
                Dim qAUE = From x In ctxGEN.AUtentiErogantis Where x.IdUtente = IDUtente
                Using ctx As New APWCORRENTEContext(Parametri.ConnString)
                    ' This local list hides the field of the same name. The field is reached
                    ' through Me at the Add below.
                    Dim listaEroganti As List(Of GAnaErog) = ctx.GAnaErogs.ToList
                    ' Example: if user 7 has rows for eroganti 3 and 8, every erogante except 3
                    ' and 8 remains.
                    If qAUE.Any Then
                        listaEroganti = (From x In listaEroganti
                                            Where (From p2 In qAUE Where p2.CodErogante = x.CodErogante).Any = False).ToList
                    End If

                    For Each ObjE As GAnaErog In listaEroganti
                        If Nz(ObjE.Debr, String.Empty, True) <> String.Empty Or Parametri.InserisciVuoti Then
                            Dim NewObj As New GAnaErogSelettoreLista
                            NewObj.lErogante = ObjE
                            Me.listaEroganti.Add(NewObj)
                        End If
                    Next
                End Using
            End Using

            ' Binding reapplies the chosen order and restores any existing selection before the
            ' counters are refreshed.
            ImpostaDataSourceEroganti()
            ContaSelezionati()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row height is the font's height of "W" plus 6 pixels. Headers go into row 0 by position, so
    ''' this is rerun after every rebinding.
    ''' </summary>
    Private Sub SetGridEroganti()
        With GridErog
            Using g As Graphics = .CreateGraphics()
                Dim ListSize As Single = g.MeasureString("W", .Font).Height
                .Rows.DefaultSize = Int(ListSize) + 6
            End Using

            .Styles("Fixed").BackColor = Color.LightCyan
            .Cols(0).Width = 10

            GridErog(0, ColonneErog.CodEroganteF) = "Cod"
            GridErog(0, ColonneErog.Debr) = "Erogante"
            GridErog(0, ColonneErog.Simbolo) = "NS"

            .AutoSizeCol(ColonneErog.CodEroganteF)
            .AutoSizeCol(ColonneErog.Debr)
            .AutoSizeCol(ColonneErog.Simbolo)

            .Cols(ColonneErog.CodErogante).Visible = False

            .Cols(ColonneErog.Simbolo).TextAlign = TextAlignEnum.CenterCenter
        End With
    End Sub
    ''' <summary>
    ''' The clicked button is identified by its lowercased control name.
    ''' </summary>
    Private Sub btnErog_Click(sender As Object, e As EventArgs) Handles btnTuttiErog.Click, btnNessunoErog.Click
        Dim Selected As Boolean
        Select Case LCase(sender.name)
            Case "btntuttierog"
                Selected = True
            Case "btnnessunoerog"
                Selected = False
        End Select

        '--- evita reentrance in ListErog_SelChange
        AbilitaGetEroganti = False
        ' With the flag off, a SelChange raised during the loop does not rebuild the list or
        ' reload percipienti. A single rebuild follows the loop.
        For rr As Integer = 1 To GridErog.Rows.Count - 1
            GridErog.Rows(rr).Selected = Selected
        Next
        AbilitaGetEroganti = True

        GetErogantiSelezionati()
        CaricaListaPercipienti()
        ContaSelezionati()
    End Sub
    ''' <summary>
    ''' Rebuilds ErogantiSelezionati from the grid's selected rows. With SingleErog, only the first
    ''' row returned by Rows.Selected is kept and the others are deselected.
    ''' </summary>
    Private Sub GetErogantiSelezionati()
        If AbilitaGetEroganti Then
            ErogantiSelezionati.Clear()
            Dim cont As Integer = 0 '----- serve per gestire i casi in cui sia selezionabile un erogante alla volta
            For Each r As Row In GridErog.Rows.Selected
                cont += 1
                If (Parametri.SingleErog And cont = 1) Or Parametri.SingleErog = False Then
                    AggiungiSelezionato(GridErog(r.Index, ColonneErog.CodErogante))
                Else
                    r.Selected = False
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Looks up the full object in listaEroganti by code. A code that is not loaded adds nothing.
    ''' </summary>
    Private Sub AggiungiSelezionato(CodErogante As Integer)
        Try
            Dim lErog As GAnaErogSelettoreLista = (listaEroganti.Find(Function(x) x.CodErogante.Equals(CodErogante)))
            If IsNothing(lErog) = False Then
                ErogantiSelezionati.Add(lErog)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears all row selection, then selects the row of each stored code and scrolls the first
    ''' match to the top. The flag keeps SelChange from rebuilding ErogantiSelezionati while rows
    ''' are toggled.
    ''' </summary>
    Private Sub SetErogantiSelezionati()
        Dim PrimoTrovato As Boolean = True

        AbilitaGetEroganti = False
        Try
            For rr As Integer = 1 To GridErog.Rows.Count - 1
                GridErog.Rows(rr).Selected = False
            Next

            For r As Integer = 0 To ErogantiSelezionati.Count - 1
                Dim Er As GAnaErogSelettoreLista = ErogantiSelezionati(r)
                For rr As Integer = 1 To GridErog.Rows.Count - 1
                    If GridErog(rr, ColonneErog.CodErogante) = Er.CodErogante Then
                        GridErog.Rows(rr).Selected = True
                        If PrimoTrovato Then
                            GridErog.TopRow = rr
                            PrimoTrovato = False
                        End If
                        ' Codes are unique in GridErog, so the scan stops at the first matching
                        ' row.
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
        AbilitaGetEroganti = True
    End Sub
    ''' <summary>
    ''' Each selection change rebuilds the picks, reloads percipienti for them and updates both
    ''' counters.
    ''' </summary>
    Private Sub GridErog_SelChange(sender As Object, e As EventArgs) Handles GridErog.SelChange
        GetErogantiSelezionati()
        CaricaListaPercipienti()
        ContaSelezionati()
    End Sub
#End Region
    ''' <summary>
    ''' The current selection is captured before rebinding so it can be reapplied to rows in the new
    ''' order.
    ''' </summary>
    Private Sub ImpostaDataSourceEroganti()
        GetErogantiSelezionati()
        '--- evita reentrance in ListErog_SelChange e da checkChanged
        AbilitaGetEroganti = False
        ' OEAlfabetico sorts by Erogante, otherwise rows are sorted by CodErogante.
        If OEAlfabetico.Checked Then
            GridErog.DataSource = (From x In listaEroganti Order By x.Erogante).ToList
        Else
            GridErog.DataSource = (From x In listaEroganti Order By x.CodErogante).ToList
        End If
        SetGridEroganti()
        AbilitaGetEroganti = True
        If ErogantiSelezionati.Any Then
            SetErogantiSelezionati()
        End If
    End Sub
    Private Sub OEAlfabetico_CheckedChanged(sender As Object, e As EventArgs) Handles OEAlfabetico.CheckedChanged
        ImpostaDataSourceEroganti()
    End Sub
    ''' <summary>
    ''' Buffers the digits typed while GridErog has focus.
    ''' </summary>
    Dim ig As String
    ''' <summary>
    ''' Digits are appended to ig and any other key clears it. Enter selects the typed code if it
    ''' exists and is not already selected. Example: typing 1, 2, Enter selects erogante 12,
    ''' replacing the current pick when SingleErog is set.
    ''' </summary>
    Private Sub GridErog_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridErog.KeyPress
        Select Case Asc(e.KeyChar)
            Case 13
                Dim CodDigitato As Integer
                If Integer.TryParse(ig, CodDigitato) AndAlso listaEroganti.Exists(Function(x) x.CodErogante = CodDigitato) _
                    AndAlso Not ErogantiSelezionati.Exists(Function(x) x.CodErogante = CodDigitato) Then
                    If Parametri.SingleErog Then ErogantiSelezionati.Clear()
                    AggiungiSelezionato(CodDigitato)
                End If
                ' Runs on every Enter, even when nothing was added, so the grid always reflects
                ' ErogantiSelezionati before the buffer is cleared.
                SetErogantiSelezionati()
                CaricaListaPercipienti()
                ContaSelezionati()
                ig = String.Empty
            Case 48 To 57
                ig = ig & e.KeyChar
            Case Else
                ig = String.Empty
        End Select
    End Sub

#Region "Percipienti"
    ''' <summary>
    ''' Skipped while AbilitaGetEroganti is False. With exactly one erogante selected its code is
    ''' queried; with none or two selected, code 0 is queried instead.
    ''' </summary>
    Private Sub CaricaListaPercipienti()
        Try
            If AbilitaGetEroganti Then
                Dim CodErogante As Integer = 0
                If ErogantiSelezionati.Count = 1 Then
                    CodErogante = ErogantiSelezionati(0).CodErogante
                End If
                Using ctx As New APWCORRENTEContext(Parametri.ConnString)
                    listaPercipienti = (From x In ctx.VwSelezionePercipientis Where x.CodErogante = CodErogante).ToList

                    ' Percipienti with an empty CoNo are dropped unless InserisciVuoti is set.
                    If Parametri.InserisciVuoti = False Then
                        listaPercipienti = listaPercipienti.Where(Function(x) Not x.CoNo.Equals(String.Empty)).ToList
                    End If

                    ImpostaDataSourcePercipienti()
                End Using
            End If
        Catch ex As Exception
            ' On failure GridPerc is bound to an empty list before the error text is shown.
            listaPercipienti = New List(Of VwSelezionePercipienti)
            ImpostaDataSourcePercipienti()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#Region "Grid Percipienti"
    ''' <summary>
    ''' Same sizing and headers as SetGridEroganti. The hidden columns stay bound because
    ''' GetPercipientiSelezionati reads them by position.
    ''' </summary>
    Private Sub SetGridPercipienti()
        With GridPerc
            Using g As Graphics = .CreateGraphics()
                Dim ListSize As Single = g.MeasureString("W", .Font).Height
                .Rows.DefaultSize = Int(ListSize) + 6
            End Using

            .Styles("Fixed").BackColor = Color.LightCyan
            .Cols(0).Width = 10

            GridPerc(0, ColonnePerc.CodDipendenteF) = "Cod"
            GridPerc(0, ColonnePerc.Cono) = "Percipiente"
            GridPerc(0, ColonnePerc.DPCessazione) = "Cess"
            GridPerc(0, ColonnePerc.DPObbligoPresenze) = "OP"
            GridPerc(0, ColonnePerc.DPUfficiale) = "Uff"

            .AutoSizeCol(ColonnePerc.CodDipendenteF)
            .AutoSizeCol(ColonnePerc.Cono)
            .AutoSizeCol(ColonnePerc.DPCessazione)
            .AutoSizeCol(ColonnePerc.DPObbligoPresenze)
            .AutoSizeCol(ColonnePerc.DPUfficiale)

            .Cols(ColonnePerc.CodErogante).Visible = False
            .Cols(ColonnePerc.CodDipendente).Visible = False
            .Cols(ColonnePerc.Elaborato).Visible = False
            .Cols(ColonnePerc.DPCessazione).TextAlign = TextAlignEnum.CenterCenter
            .Cols(ColonnePerc.DPObbligoPresenze).TextAlign = TextAlignEnum.CenterCenter
            .Cols(ColonnePerc.DPUfficiale).TextAlign = TextAlignEnum.CenterCenter
        End With
    End Sub
    ''' <summary>
    ''' No flag is cleared here, so any SelChange raised during the loop rebuilds
    ''' PercipientiSelezionati from the grid.
    ''' </summary>
    Private Sub btnTuttiPerc_Click(sender As Object, e As EventArgs) Handles btnTuttiPerc.Click, btnNessunoPerc.Click
        Dim Selected As Boolean
        Select Case LCase(sender.name)
            Case "btntuttiperc"
                Selected = True
            Case "btnnessunoperc"
                Selected = False
        End Select
        For rr As Integer = 1 To GridPerc.Rows.Count - 1
            GridPerc.Rows(rr).Selected = Selected
        Next
    End Sub
    ''' <summary>
    ''' Copies seven cell values of each selected row into new objects rather than reusing entries
    ''' of listaPercipienti.
    ''' </summary>
    Private Sub GetPercipientiSelezionati()
        If AbilitaGetPercipienti Then
            PercipientiSelezionati.Clear()
            For Each r As Row In GridPerc.Rows.Selected
                Dim lPerc As New VwSelezionePercipienti
                lPerc.CodErogante = GridPerc(r.Index, ColonnePerc.CodErogante)
                lPerc.CodDipendente = GridPerc(r.Index, ColonnePerc.CodDipendente)
                lPerc.CodDipendenteF = GridPerc(r.Index, ColonnePerc.CodDipendenteF)
                lPerc.CoNo = GridPerc(r.Index, ColonnePerc.Cono)
                lPerc.Dpcessazione = GridPerc(r.Index, ColonnePerc.DPCessazione)
                lPerc.DpobbligoPresenze = GridPerc(r.Index, ColonnePerc.DPObbligoPresenze)
                lPerc.Dpufficiale = GridPerc(r.Index, ColonnePerc.DPUfficiale)
                PercipientiSelezionati.Add(lPerc)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Matching uses CodDipendente alone and does not stop at the first hit. A percipiente selected
    ''' under one erogante therefore stays selected under another wherever the same code appears.
    ''' </summary>
    Private Sub SetPercipientiSelezionati()
        AbilitaGetPercipienti = False
        For rr As Integer = 1 To GridPerc.Rows.Count - 1
            GridPerc.Rows(rr).Selected = False
        Next

        For r As Integer = 0 To PercipientiSelezionati.Count - 1
            Dim Er As VwSelezionePercipienti = PercipientiSelezionati(r)
            For rr As Integer = 1 To GridPerc.Rows.Count - 1
                If GridPerc(rr, ColonnePerc.CodDipendente) = Er.CodDipendente Then
                    GridPerc.Rows(rr).Selected = True
                End If
            Next
        Next
        AbilitaGetPercipienti = True
    End Sub
    ''' <summary>
    ''' Percipienti selection changes do not reload anything else, only the picks and counters.
    ''' </summary>
    Private Sub GridPerc_SelChange(sender As Object, e As EventArgs) Handles GridPerc.SelChange
        GetPercipientiSelezionati()
        ContaSelezionati()
    End Sub
#End Region
    ''' <summary>
    ''' Four bindings cover sort order times archive. With AElaborato checked, only rows whose
    ''' Elaborato is True are shown, so 10 loaded rows with 4 flagged show as 4.
    ''' </summary>
    Private Sub ImpostaDataSourcePercipienti()
        GetPercipientiSelezionati()
        '--- evita reentrance in ListErog_SelChange e da checkChanged
        AbilitaGetPercipienti = False

        If OPAlfabetico.Checked Then
            If APermanente.Checked Then
                GridPerc.DataSource = (From x In listaPercipienti Order By x.CoNo).ToList
            Else
                GridPerc.DataSource = (From x In listaPercipienti Where x.Elaborato = True Order By x.CoNo).ToList
            End If
        Else
            If APermanente.Checked Then
                GridPerc.DataSource = (From x In listaPercipienti Order By x.CodDipendente).ToList
            Else
                GridPerc.DataSource = (From x In listaPercipienti Where x.Elaborato = True Order By x.CodDipendente).ToList
            End If
        End If

        SetGridPercipienti()
        AbilitaGetPercipienti = True
        If PercipientiSelezionati.Any Then
            SetPercipientiSelezionati()
        End If
    End Sub
    ''' <summary>
    ''' A radio pair raises this for both the unchecked and the checked button, so one toggle
    ''' rebinds GridPerc twice.
    ''' </summary>
    Private Sub Check_CheckedChanged(sender As Object, e As EventArgs) Handles OPAlfabetico.CheckedChanged, OPCodice.CheckedChanged, APermanente.CheckedChanged, AElaborato.CheckedChanged
        ImpostaDataSourcePercipienti()
    End Sub
#End Region

    ''' <summary>
    ''' The legend explains the NS, Cess, OP and Uff column headers set in SetGridEroganti and
    ''' SetGridPercipienti.
    ''' </summary>
    Private Sub btnLegendaColonne_Click(sender As Object, e As EventArgs) Handles btnLegendaColonne.Click
        Dim _FRM As New frmMsgBox
        Dim msg As String = String.Empty

        msg &= "NS = Erogante con numerazione LU separata" + vbCrLf
        msg &= "Cess = Percipiente cessato" + vbCrLf
        msg &= "OP = Obbligo Presenze" + vbCrLf
        msg &= "Uff = Percipiente con stampa ufficiale già effettuata"

        _FRM.Init(msg, MsgBoxStyle.Information, "Legenda colonne", 0, 14.0F, True, False, "", "", "", "", "")
    End Sub
End Class
