' Manages the payees of one employer: Init stores the caller's connection strings and user data in
' Parametri and shows the form, and Frm_Load sets up the toolbar, the payee selector, the combo
' boxes and the buttons. Choosing a payee in SelDip raises SceltaEffettuata, which sets the
' toolbar buttons and calls CaricaDati. CaricaDati loads the personal record into ListaDati(0) and
' the 730 record into ListaDati(1), binds them to the controls and fills the DP and family grids.
' Toolbar button 1 saves through SalvaDati and then SalvaDP, while buttons 3 and 4 add or delete
' payees through stored procedures and reload the selector. Whether ListaDati(1) is Nothing
' decides which 730 controls are shown.
Imports BrisaLia
Imports QUARETROEntityExt
Imports EvmeLin
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports Microsoft.EntityFrameworkCore

Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing is cancelled until allowClose is True, which the Chiudi toolbar case sets just
    ''' before calling Close, so other close requests such as the window's X button are ignored.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not allowClose Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Parametri is filled before Show or ShowDialog because the Load event fires inside those
    ''' calls, and Frm_Load reads Parametri for the title, the selector and the combo boxes.
    ''' </summary>
    Public Sub Init(CodErogante As Integer, ConnStringLav As String, ConnStringGen As String, ConnStringArch As String, IDUtente As Integer, cls_Abilitazioni As clsAbilitazioni,
                    NomeUtente As String, Optional APPEsterna As Boolean = False, Optional Dialog As Boolean = False, Optional DescrErogante As String = "",
                    Optional LivelloUtente As Integer = 0, Optional PeriodoAM As String = "",
                    Optional Parent As Form = Nothing)

        With Parametri
            .CodErogante = CodErogante
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
            .ConnStringArch = ConnStringArch
            .IDUtente = IDUtente
            .APPEsterna = APPEsterna
            .DescrErogante = DescrErogante
            .LivelloUtente = LivelloUtente
            .PeriodoAM = PeriodoAM
            .Parent = Parent
            .cls_Abilitazioni = cls_Abilitazioni
            .NomeUtente = NomeUtente
        End With

        ' ShowDialog blocks the caller until the form closes, while Show returns at once and
        ' leaves the form modeless.
        If Dialog Then
            Me.ShowDialog()
        Else
            Me.Show()
        End If
    End Sub

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DescrErogante defaults to an empty string, so a caller that omits it gets a title that
        ' ends after "Erogante: ".
        Me.Text = "Dati generali - Erogante: " & Parametri.DescrErogante
        Me.WindowState = FormWindowState.Maximized
        Me.ShowIcon = False

        ' Conferma and Elimina start disabled and are enabled once a payee is selected. The toolbar's buttons
        ' start hidden: each is shown with its state (...Visibile), as the employer form does.
        Pulsantiera.Configura(New List(Of clsButtonProperty) From {
            New clsButtonProperty(1, "Conferma", ucPulsantiera.StatoBottone.DisabilitatoVisibile, Nothing, "Conferma", "Salva le modifiche effettuate"),
            New clsButtonProperty(2, "Chiudi", ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, "Chiudi", "Chiude la finestra"),
            New clsButtonProperty(3, "Nuovo", ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, "Nuovo", "Crea un nuovo percipiente"),
            New clsButtonProperty(4, "Elimina", ucPulsantiera.StatoBottone.DisabilitatoVisibile, Nothing, "Elimina", "Elimina il percipiente selezionato")
        }, 91, 0, 51)

        ' Loads the selector's payee list for this employer; picking a payee from it raises
        ' SceltaEffettuata, which drives the rest of the form.
        SelDip.CaricaDati(Parametri.ConnStringLav, Parametri.CodErogante)

        ' cDPVM must exist before any payee is chosen, because CaricaDati, SalvaDati, SalvaDP and
        ' cmd131 all use it.
        cDPVM = New ClsGenDPVM(Parametri.ConnStringLav)

        InizializzaComboBox()

        btnOreCC.Init("Ore per centro/costo", ucPulsante.StileBTN.DML, Nothing, "", 140, 40)
        btnSceltaMotivo.Init("Scelta Motivo", ucPulsante.StileBTN.DML, Nothing, "Apre la finestra di scelta motivo di rilascio del permesso di soggiorno", 90, 23)
        ' The Gestione Login button is set up only when the user's permissions pass
        ' UtenteAbilitato for GestioneMessaggi.
        If UtenteAbilitato(Parametri.cls_Abilitazioni.GestioneMessaggi, False) Then btnGestioneLogin.Init("Gestione Login", ucPulsante.StileBTN.DML, Nothing, "Login#Genera o modifica la login per il servizio email", 95, 25)
        cmd131.Init(".", ucPulsante.StileBTN.DML, Nothing, "Compilazione DP(131)#Imposta il DP(131) = V", 19, 19)
        CreaLegendaDP()

    End Sub

    ''' <summary>
    ''' Every combo box loads its list from the general database, except CBDP133, which uses the
    ''' employer code and the working database.
    ''' </summary>
    Private Sub InizializzaComboBox()
        CBs07.Init(Parametri.ConnStringGen, 0)
        CBs07s.Init(Parametri.ConnStringGen, 0)
        CBDecf.Init(Parametri.ConnStringGen, 0)
        CBDP133.Init(Parametri.CodErogante, Parametri.ConnStringLav, 0)
        CBs69.Init(Parametri.ConnStringGen, 0)
        CBs27.Init(Parametri.ConnStringGen, 0)
        CBs15.Init(Parametri.ConnStringGen, 0)
        CBs05.Init(Parametri.ConnStringGen, 0)
        CBPca1.Init(Parametri.ConnStringGen, 0)
        CBPca2.Init(Parametri.ConnStringGen, 0)
        CBs22.Init(Parametri.ConnStringGen, 0)
        CBs21.Init(Parametri.ConnStringGen, 0)
        CBs20.Init(Parametri.ConnStringGen, 0)
        CBs19.Init(Parametri.ConnStringGen, 0)
        CBs25.Init(Parametri.ConnStringGen, 0)
    End Sub

    ''' <summary>
    ''' The tasto values match the ids given to Configura in Frm_Load: 1 Conferma, 2 Chiudi, 3
    ''' Nuovo, 4 Elimina.
    ''' </summary>
    Private Sub Pulsantiera_TastoPremuto(tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case tasto
            Case 1
                ' SalvaDati writes DP 133, the personal data, the 730 record and the family
                ' members first; SalvaDP then writes the DP grid rows flagged as changed.
                SalvaDati()
                SalvaDP()
            Case 2
                ' Must be set before Close, or Form_FormClosing cancels the close; FormChiusa is
                ' raised only after Close has returned.
                allowClose = True
                Me.Close()
                RaiseEvent FormChiusa()
            Case 3
                CreaPercipiente()
            Case 4
                EliminaPercipiente()
        End Select
    End Sub

    Private Sub EliminaPercipiente()
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete anything.
        If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si desidera veramente eseguire l'eliminazione?" & vbCrLf &
                                        "Non sar" & ChrW(224) & " possibile annullare l'operazione.",
                                         MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or
                                         MsgBoxStyle.DefaultButton2, Me.Text, 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then

            ' The codes are passed as SqlParameter objects named in the EXEC text, not joined into
            ' the SQL string.
            Dim Param1 As New Microsoft.Data.SqlClient.SqlParameter("@CodErogante", Parametri.CodErogante)
            Dim Param2 As New Microsoft.Data.SqlClient.SqlParameter("@CodPercipiente", SelDip.Percipiente.CodDipendente)

            ' A new context is opened for this one command and disposed by Using.
            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                ctx.Database.ExecuteSqlRaw("EXEC DE_Percipiente @CodErogante, @CodPercipiente", Param1, Param2)
            End Using

            ' SelDip.Percipiente still holds the deleted payee here, because the selector is
            ' reloaded only on the next line, so the log entry gets the right code.
            RegistroEventi.RegistraEvento(9, Parametri.IDUtente, 100, Parametri.ConnStringGen, -1, Parametri.CodErogante,
                                                    SelDip.Percipiente.CodDipendente, "", "", "", "", "", False)
            SelDip.CaricaDati(Parametri.ConnStringLav, Parametri.CodErogante)
        End If
    End Sub

    ''' <summary>
    ''' Init of frmNuovoErogPerc is called before CodiciSelezionati is read, and each selected code
    ''' is inserted with IN_Percipiente and logged on its own.
    ''' </summary>
    Private Sub CreaPercipiente()
        'apre form nuovo erogazione percipiente per aggiungere l'erogazione
        Dim codice As Integer = 0

        Dim frmNew As New frmNuovoErogPerc
        frmNew.Init(frmNuovoErogPerc.E_Tipo.PercNuovo, Parametri.ConnStringLav, Parametri.ConnStringGen, Parametri.IDUtente, Parametri.CodErogante, "")

        For Each codSel As Integer In frmNew.CodiciSelezionati

            ' codice keeps the last code in the loop, so selecting 12 and then 15 inserts both and
            ' selects 15 after the reload; with no codes selected it stays 0.
            codice = codSel
            Dim Param1 As New Microsoft.Data.SqlClient.SqlParameter("@Erog", Parametri.CodErogante)
            Dim Param2 As New Microsoft.Data.SqlClient.SqlParameter("@Perc", codSel)
            Dim Param3 As New Microsoft.Data.SqlClient.SqlParameter("@Utente", Parametri.NomeUtente)

            ' Each code gets its own context, insert and log entry, so codes processed before a
            ' failure stay inserted.
            Using ctx As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)
                ctx.Database.ExecuteSqlRaw("EXEC IN_Percipiente @Erog, @Perc, @Utente", Param1, Param2, Param3)
                RegistroEventi.RegistraEvento(7, Parametri.IDUtente, 100, Parametri.ConnStringGen, -1, Parametri.CodErogante, codSel, "", "", "", "", "", False)
            End Using

        Next

        SelDip.CaricaDati(Parametri.ConnStringLav, Parametri.CodErogante)
        SelDip.SetPercipienteSelezionato(codice)
    End Sub

    ''' <summary>
    ''' Builds one entry per changed cell: a row flagged in both the permanent (ModificataPer) and
    ''' the processed (ModificataEla) column adds two entries, one for each TipoArchivio, each with
    ''' its own value.
    ''' </summary>
    Private Sub SalvaDP()
        'salvo qui i DP , visto che nelle proprieta' vengono letti dalla intera griglia e non solo da quelli visibili
        Try

            Dim listaDP As New List(Of ClsGenDPVM.ClsDPVM)
            For Each dp As GestioneDPGrid In GridDP.listaDatiGriglia.Where(Function(x) x.ModificataPer = True)
                Dim dp1 As New ClsGenDPVM.ClsDPVM
                dp1.Tipo = dp.Tipo
                dp1.TipoArchivio = ClsGenDPVM.TipoArch.Permanente
                dp1.DP = dp.CodDP
                dp1.Valore = dp.ValoreDPPer
                listaDP.Add(dp1)
            Next

            For Each dp As GestioneDPGrid In GridDP.listaDatiGriglia.Where(Function(x) x.ModificataEla = True)
                Dim dp1 As New ClsGenDPVM.ClsDPVM
                dp1.Tipo = dp.Tipo
                dp1.TipoArchivio = ClsGenDPVM.TipoArch.Elaborato
                dp1.DP = dp.CodDP
                dp1.Valore = dp.ValoreDPEla
                listaDP.Add(dp1)
            Next

            ' The change flags are cleared only when InsDPVM returns True, so after a failed save
            ' the rows stay flagged and a later Conferma sends them again.
            If cDPVM.InsDPVM(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, listaDP) Then
                GridDP.ResetModificheDP(ColonneDP.ValoreDPPer, ColonneDP.ValoreDPEla)
            End If

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SalvaDP")
        End Try
    End Sub

    Private Sub SelDip_SceltaEffettuata(SelPerc As ZAnaDPSelettore) Handles SelDip.SceltaEffettuata
        Dim lista As New List(Of clsButtonProperty)

        ' A CodDipendente above 0 means a payee is selected. Elimina is enabled only while the
        ' Anagrafica tab is active, and Conferma whenever a payee is shown.
        If SelDip.Percipiente.CodDipendente > 0 Then
            SSTab.Visible = True
            ' The tab control is moved up to the label's top when it appears.
            SSTab.Top = lblPercipienti.Top
            lista.Add(New clsButtonProperty(1, Nothing,
                                            ucPulsantiera.StatoBottone.Abilitato, Nothing, Nothing, Nothing))
            lista.Add(New clsButtonProperty(4, Nothing,
                                            IIf(SSTab.SelectedTab.Name = "TabAnagrafica", ucPulsantiera.StatoBottone.Abilitato, ucPulsantiera.StatoBottone.Disabilitato), Nothing, Nothing, Nothing))

            CaricaDati()
        Else
            SSTab.Visible = False
            lista.Add(New clsButtonProperty(1, Nothing,
                                            ucPulsantiera.StatoBottone.Disabilitato, Nothing, Nothing, Nothing))
            lista.Add(New clsButtonProperty(4, Nothing,
                                            ucPulsantiera.StatoBottone.Disabilitato, Nothing, Nothing, Nothing))
        End If

        ' Checks bit 256 of LivelloUtente: 255 And 256 = 0 fails, while 256 or 257 pass. When the
        ' bit is missing, Disabilitato entries for buttons 1, 3 and 4 are added after any entries
        ' set above.
        If (Parametri.LivelloUtente And 256) = 0 Then
            lista.Add(New clsButtonProperty(1, Nothing,
                                            ucPulsantiera.StatoBottone.Disabilitato, Nothing, Nothing, Nothing))
            lista.Add(New clsButtonProperty(3, Nothing,
                                            ucPulsantiera.StatoBottone.Disabilitato, Nothing, Nothing, Nothing))
            lista.Add(New clsButtonProperty(4, Nothing,
                                            ucPulsantiera.StatoBottone.Disabilitato, Nothing, Nothing, Nothing))
        End If

        Pulsantiera.Configura(lista, 91, 0, 51)
    End Sub

    ''' <summary>
    ''' The order matters: MostraNascondi730 needs ListaDati(1), CaricaDPGen must run before the
    ''' CercaElemento lookups, and CancColorPerc runs last so the tax code check sees the final
    ''' control values.
    ''' </summary>
    Private Sub CaricaDati()
        Try
            Dim GestInput As New GestioneInput
            Dim datoDp As QUARETROEntity.Models.ZAnaDp
            Dim dato730 As QUARETROEntity.Models.ZTab7304
            datoDp = cTD.CaricaAnagrafica(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
            dato730 = cTD.Carica730(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
            ' A new list replaces the previous payee's data. SalvaDati, Crea730 and Elimina730
            ' depend on the personal record being at index 0 and the 730 record at index 1.
            ListaDati = New List(Of Object)
            ListaDati.Add(datoDp)
            ListaDati.Add(dato730)


            MostraNascondi730()

            cDPVM.CaricaDPGen(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, ClsGenDPVM.TipoArch.Permanente)

            GestInput.CaricaDatiControlli(ListaDati, Me)

            CaricaDatiIndirizzi()

            CaricaGrigliaDP()

            CaricaGrigliaFamiliari()

            ' DP 126 and DP 266 feed SXDP126 and DTDP266, which TestaCF passes as sex and birth
            ' date when checking the payee's tax code.
            SXDP126.Testo = cDPVM.CercaElemento(126).Valore
            DTDP266.Testo = cDPVM.CercaElemento(266).Valore

            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBPca1, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBPca2, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBDecf, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs05, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs07, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs07s, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs15, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs19, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs20, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs21, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs22, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs25, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs27, String.Empty)
            GestioneComboBox.AssegnaDataSourceAndMember(ListaDati, CBs69, String.Empty)

            ' DP 133 is read from the permanent DPs loaded above, and SalvaDati writes it back
            ' from this same combo box.
            CBDP133.SelectedValue = CStr(cDPVM.CercaElemento(133).Valore)

            CancColorPerc()

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaDati")
        End Try
    End Sub

    ''' <summary>
    ''' Colours are cleared first and TestaCF then sets its own, so the tax code colours are not
    ''' wiped by CancColor.
    ''' </summary>
    Private Sub CancColorPerc()
        GestInput.CancColor(Me, visMsgBoxStop)
        TestaCF()
    End Sub

    Private Sub TestaCF()
        ' Each BackColor is whatever TestCongruitaCF returns. It compares the entered tax code
        ' with the surname, name, birth date, sex and the comune code that EstraiCodiceComune
        ' finds from the town and province. The second line does the same for the Er-prefixed
        ' fields.
        CFCofi.BackColor = CodFisPIVA.TestCongruitaCF(CFCofi.Testo, TXCogd.Testo, TXNomd.Testo, DTDP266.Testo, SXDP126.Testo, EstraiCodiceComune(Parametri.ConnStringGen, TXCmna.Testo, TXPvna.Testo))
        CFErcf.BackColor = CodFisPIVA.TestCongruitaCF(CFErcf.Testo, TXErco.Testo, TXErno.Testo, DTErdn.Testo, SXErsx.Testo, EstraiCodiceComune(Parametri.ConnStringGen, TXErcn.Testo, TXErpn.Testo))
    End Sub

    ''' <summary>
    ''' Creates the record from CFs28 and TNEnda, reloads it into index 1 and rebinds, so
    ''' MostraNascondi730 swaps the Nuovo button for Elimina and shows the panel.
    ''' </summary>
    Private Sub Crea730()
        cTD.Crea730(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, CFs28.Testo, TNEnda.Testo, Parametri.ConnStringLav)
        ListaDati(1) = cTD.Carica730(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
        MostraNascondi730()
        GestInput.CaricaDatiControlli(ListaDati, Me)
    End Sub

    Private Sub Elimina730()
        ' As with payee deletion, No is the default button.
        If MsgBoxResult.Yes = MsgBox("Si desidera veramente eseguire l'eliminazione?" & vbCrLf &
                                        "Non sar" & ChrW(224) & " possibile annullare l'operazione.",
                                         MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or
                                         MsgBoxStyle.DefaultButton2, Me.Text) Then
            cTD.Elimina730(ListaDati(1), Parametri.ConnStringLav)
            ' Clearing index 1 hides the 730 panel through MostraNascondi730 and makes SalvaDati
            ' skip Salva730.
            ListaDati(1) = Nothing
            RegistroEventi.RegistraEvento(47, Parametri.IDUtente, 100, Parametri.ConnStringGen, -1, Parametri.CodErogante, SelDip.Percipiente.CodDipendente)
            MostraNascondi730()
            GestInput.CaricaDatiControlli(ListaDati, Me)
        End If

    End Sub
    ''' <summary>
    ''' Exactly one of the two 730 buttons is visible at a time, and the panel is shown only when a
    ''' 730 record exists.
    ''' </summary>
    Private Sub MostraNascondi730()
        cmdNuovo730.Visible = IsNothing(ListaDati(1))
        cmdElimina730.Visible = Not IsNothing(ListaDati(1))
        Panel730.Visible = Not IsNothing(ListaDati(1))
    End Sub
    Private Sub cmdNuovo730_Click(sender As Object, e As EventArgs) Handles cmdNuovo730.Click
        Crea730()
    End Sub

    Private Sub cmdElimina730_Click(sender As Object, e As EventArgs) Handles cmdElimina730.Click
        Elimina730()
    End Sub

    Private Sub SalvaDati()
        Try

            Dim listaDP As New List(Of ClsGenDPVM.ClsDPVM)
            ' DP 133 is written on its own here, and the result of InsDPVM is not checked before
            ' the other saves go ahead.
            Dim DP As New ClsGenDPVM.ClsDPVM
            DP.Tipo = "C"
            DP.TipoArchivio = ClsGenDPVM.TipoArch.Permanente
            DP.DP = 133
            DP.Valore = CBDP133.SelectedValue
            listaDP.Add(DP)
            cDPVM.InsDPVM(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, listaDP)

            ' ListaDati holds Object, so Pev2 is a late-bound member access. The check box value
            ' is copied in by hand before the record is saved.
            ListaDati(0).Pev2 = CHPev2.Checked
            cTD.SalvaAnagrafica(ListaDati(0), Parametri.ConnStringLav)

            ' Salva730 runs only when the payee has a 730 record loaded or created.
            If Not IsNothing(ListaDati(1)) Then
                cTD.Salva730(ListaDati(1), Parametri.ConnStringLav)
            End If

            'griglia familiari
            cFami.SalvaFamiliari(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, listaDatiFami, Parametri.ConnStringLav)
            ' The family grid and the tax code colours are refreshed from the saved state. If an
            ' exception is shown instead, the Conferma case still goes on to SalvaDP.
            CaricaGrigliaFamiliari()

            CancColorPerc()

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "SalvaDati")
        End Try
    End Sub


    ''' <summary>
    ''' Writes the permanent character DP 131 = "V" only when TXs09 holds exactly 27 characters (the
    ''' message calls it the IBAN) and DP 131 is not already "V". For example, 26 characters gives
    ''' "IBAN incompleto!".
    ''' </summary>
    Private Sub cmd131_TastoPremuto() Handles cmd131.TastoPremuto
        Try
            'inserisce Dp 131 = V
            If Len(TXs09.Testo) = 27 Then
                ' Trim makes a stored value of "V " count as already set.
                If Trim(cDPVM.CercaElemento(131).Valore) <> "V" Then

                    If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio($"Si desidera inserire il valore 'V' nel DP({131})? {vbCrLf}{vbCrLf}
                                                            (V = Accredito su conto corrente)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then

                        Dim listaDP As New List(Of ClsGenDPVM.ClsDPVM)
                        Dim DP As New ClsGenDPVM.ClsDPVM
                        DP.Tipo = "C"
                        DP.TipoArchivio = ClsGenDPVM.TipoArch.Permanente
                        DP.DP = 131
                        DP.Valore = "V"
                        listaDP.Add(DP)
                        cDPVM.InsDPVM(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, listaDP)
                    End If
                Else
                    GestioneMessaggi.FinestraMessaggio($"DP({131}) già impostato a 'V'", MsgBoxStyle.Exclamation, $"Compilazione DP({131})", 0, 14.0F, True, False, "", "", "", "", "")
                End If
            Else
                GestioneMessaggi.FinestraMessaggio("IBAN incompleto!", MsgBoxStyle.Exclamation, $"Compilazione DP({131})", 0, 14.0F, True, False, "", "", "", "", "")
            End If

        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "cmd131_TastoPremuto")
        End Try
    End Sub

End Class
