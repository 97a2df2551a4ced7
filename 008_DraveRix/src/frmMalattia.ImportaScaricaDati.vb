' Part of a form class that moves values between the form's input controls and external archives.
' ImportaDati fills ListaDati(0) from the GenDP array and from monthly variants, following a
' mapping record read through APWGENContext. ScaricaDati writes the DatiScarico grid rows back as
' DP/VM entries. SalvaMalattiaGiornaliera builds the daily rows through a stored procedure, and
' the grid handlers track and save the per-day coverage type. ListaDati(0) is the record shared by
' every routine, and each path ends with cGestInput.CaricaDatiControlli or
' CaricaTipoCoperturaGiorno so that the screen is refreshed from the data just changed.
Imports ClosedXML.Excel
Imports FENRegistroEventiCore
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports QUARETROEntityExt
Imports QUARETROEntity
Imports System.ComponentModel.DataAnnotations
Imports MiriMex.Models
Imports QUARETROEntity.Models
Imports EvmeLin
Imports RenvoLin
Imports Microsoft.VisualBasic.FileIO
Imports EvmeLin.Models

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Imports only after the user confirms, and shows any exception in a message box instead of
    ''' letting it propagate.
    ''' </summary>
    Private Sub ImportaDati()

        Try


            '----------------------------
            'CARICAMENTO FORZATO DEI DATI DELL'ELABORATO IN QUESTA PRATICA X INPS
            If IsNumeric(SelDip.Percipiente.CodDipendente) Then
                ' Archive selector passed to CaricaDPGen. It is 0 for the permanent archive and
                ' switches to 1 only when the checkbox is ticked and Nz(AP.Flst, False, True) is
                ' True.
                Dim TipoArch As Integer = 0
                Dim NomeArch As String = "Permanenti"
                If UchkCaricaDaElaborato.Checked AndAlso Nz(AP.Flst, False, True) = True Then
                    TipoArch = 1
                    NomeArch = "Elaborati"
                End If
                '--------------------------------

                'SE L'UTENTE VUOL IMPORTARE DATI DA DP
                If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Si desidera caricare i dati dagli Archivi " & NomeArch & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Carica Dati", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                    ' Reallocates GenDP with indexes 0 to 4000 before every load, so values from
                    ' an earlier import are discarded.
                    ReDim GenDP(4000)
                    UtilDatabaseGen.CaricaDPGen(Parametri.ConnStringLav, Parametri.CodErogante, TipoArch, GenDP, SelDip.Percipiente.CodDipendente)
                    Dim VariantiM As List(Of QUARETROEntity.Models.ZVarDp)
                    VariantiM = (New VariantiMensiliClass).CaricaValori(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, Parametri.ConnStringLav)
                    Using ContestoGen As New APWGENContext(Parametri.ConnStringGen)
                        '------------------------------------------------------------------------------
                        '           RICORDARSI DI INCLUDERE NELLA LINQ A TABELLA DI INPUT
                        '           LE SOLE CHIAVI IN MODO TUTTE LE VOLTE CHE NON SI DEVONO 
                        '           LEGGERE LE INFO DI TESTATA E RIGA
                        '------------------------------------------------------------------------------
                        Dim DatiDlRecord = ContestoGen.TTabMalattiaGenNs.FirstOrDefault(Function(x) x.Idpratica = CBCodEvento.Valore And x.TipoEvento = CBTipoEvento.Valore And x.FineEvento = 1)
                        If Not IsNothing(DatiDlRecord) Then
                            ' Each control's number is its name without the first four characters,
                            ' so a control named "abcd07" maps to property "Tn07" both in the
                            ' mapping record and in ListaDati(0).
                            Dim lnh As List(Of ucNI) = cGestInput.GetAllControlsOfType(Of ucNI)(Me)
                            For Each _ui In lnh
                                Dim i = GetProp(DatiDlRecord, "Tn" & _ui.Name.Substring(4))
                                If Not IsNothing(i) Then
                                    ' Sign of the mapped value picks the source. A positive value
                                    ' is an index into GenDP, a negative value is a monthly
                                    ' variant code (-12 looks up CodVm 12), and 0 or Nothing
                                    ' leaves the field unchanged.
                                    If i > 0 Then
                                        'CARICO DALL'INPUT DEL DP
                                        SetProp(ListaDati(0), "Tn" & _ui.Name.Substring(4), CInt(GenDP(i).valore))
                                    ElseIf i < 0 Then
                                        'CARICO DALLE VARIANTI MENSILI

                                        Dim vmr As Double? = VariantiM.FirstOrDefault(Function(x) x.CodVm.Equals(Math.Abs(i)))?.ValoreVm
                                        ' A variant code with no matching row yields 0 rather than
                                        ' Nothing, so the integer field is set to 0.
                                        Dim valvm As Double = vmr.GetValueOrDefault()
                                        SetProp(ListaDati(0), "Tn" & _ui.Name.Substring(4), CInt(valvm))
                                    End If
                                End If

                            Next

                            Dim ltx As List(Of ucTX) = cGestInput.GetAllControlsOfType(Of ucTX)(Me)
                            For Each _ui In ltx
                                Dim i = GetProp(DatiDlRecord, "Tx" & _ui.Name.Substring(4))
                                ' Text fields read only from GenDP, so a negative mapping is
                                ' ignored here. The empty-string check guards the numeric
                                ' comparison.
                                If i <> String.Empty AndAlso i > 0 Then
                                    'CARICO DALL'INPUT DEL DP
                                    SetProp(ListaDati(0), "Tx" & _ui.Name.Substring(4), GenDP(i).valore)

                                End If
                            Next


                            Dim lnd As List(Of ucND) = cGestInput.GetAllControlsOfType(Of ucND)(Me)
                            For Each _ui In lnd
                                Dim i = GetProp(DatiDlRecord, "Nd" & _ui.Name.Substring(4))
                                If i > 0 Then
                                    'CARICO DALL'INPUT DEL DP
                                    SetProp(ListaDati(0), "Nd" & _ui.Name.Substring(4), Math.Round(CDbl(GenDP(i).valore), _ui.NumDecimali))

                                ElseIf i < 0 Then
                                    'CARICO DALLE VARIANTI MENSILI

                                    Dim valImpo As Double = If(VariantiM.FirstOrDefault(Function(x) x.CodVm.Equals(Math.Abs(i)))?.ValoreVm, 0)
                                    ' Rounded to the target control's own NumDecimali, so the same
                                    ' source value can be stored with different precision in
                                    ' different fields.
                                    SetProp(ListaDati(0), "Nd" & _ui.Name.Substring(4), Math.Round(valImpo, _ui.NumDecimali))


                                End If
                            Next

                            Dim ldt As List(Of ucDT) = cGestInput.GetAllControlsOfType(Of ucDT)(Me)
                            For Each _ui In ldt
                                Dim i = GetProp(DatiDlRecord, "Dt" & _ui.Name.Substring(4))
                                If i <> String.Empty AndAlso i > 0 Then
                                    'CARICO DALL'INPUT DEL DP
                                    SetProp(ListaDati(0), "Dt" & _ui.Name.Substring(4), GenDP(i).valore)

                                End If

                            Next
                            ' Checkbox is ticked when GenDP(181) is "S" or "s", because UCase
                            ' makes the comparison case-insensitive.
                            CHFamCar.Checked = IIf(UCase(GenDP(181).valore) = "S", True, False)



                        End If


                    End Using

                    ' Pushes ListaDati back into every control. This runs whenever the user
                    ' confirmed, even if no mapping record was found.
                    cGestInput.CaricaDatiControlli(ListaDati, Me)
                End If
            End If


        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio("Errore durante il caricamento dei dati: " & ex.Message, MsgBoxStyle.Critical, "Carica Dati", 0, 14.0F, True, False, "", "", "", "", "")

        End Try

    End Sub


#Region "Salva Malattia Giornaliera"
    Private Sub SalvaMalattiaGiornaliera()

        Try
            With (ListaDati(0))
                ' Stored procedure runs only when both Dt01 and Dt02 parse as dates. Otherwise
                ' nothing is saved and the grid is not reloaded.
                If IsDate(.Dt01) And IsDate(.Dt02) Then
                    Using Giornaliera As New QUARETROEntity.APWCORRENTEContext(Parametri.ConnStringLav)

                        ' ExecuteSqlRaw turns the {0}..{6} placeholders into DbParameters.
                        ' InserisciPratica is always 1 and IDPraticaOrig comes from Tn40.
                        Giornaliera.Database.ExecuteSqlRaw("EXEC IN_MalattiaGiornaliera @CodErogante = {0}, @CodDipendente = {1}, @DataDal = {2}, @DataAl = {3}, @IDPratica = {4}, @InserisciPratica = {5}, @IDPraticaOrig = {6}",
                                        Parametri.CodErogante, SelDip.Percipiente.CodDipendente, .Dt01, .Dt02, CInt(TNIDPratica.Testo), 1, ListaDati(0).Tn40)

                    End Using

                    ''CARICA LA GRIGLIA DEI DATI GIORNALIERI
                    CaricaTipoCoperturaGiorno()

                End If
            End With


        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio("Errore durante il salvataggio della malattia giornaliera: " & ex.Message, MsgBoxStyle.Critical, "Salva Malattia Giornaliera", 0, 14.0F, True, False, "", "", "", "", "")


        End Try

    End Sub
#End Region


    Private Sub btnSalvaTipoCopertura_TastoPremuto() Handles btnSalvaTipoCopertura.TastoPremuto
        Try

            ' Modification marks are cleared only after the update call returns. If it throws, the
            ' marked cells stay highlighted and the grid is not reloaded.
            cTD.AggiornaTipoCopertura(DatiGiornaliera, Parametri.ConnStringLav)
            ' Same column is passed as start and end, so only the coverage-type column loses its
            ' modified styling.
            Grid1.ResetModifiche(ColonneGiornaliera.TipoCoperturaGiorno, ColonneGiornaliera.TipoCoperturaGiorno)
            '------------------------------
            CaricaTipoCoperturaGiorno()

        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio("Errore durante il salvataggio del tipo copertura: " & ex.Message, MsgBoxStyle.Critical, "Salva Tipo Copertura", 0, 14.0F, True, False, "", "", "", "", "")

        End Try
    End Sub


    Private Sub ScaricaDati()

        Try
            ''Carica i dati calcolati e presenti nella griglia in gestione
            ''Scarica nella tabella AXX (MA) solo le voci definite per tale tabella (1-2 ... 176-177-178-179)
            ''Dopo aver importato i dati in tabella abilita la modifica al campo Riferimento e AU

            '-------------------------------
            ''Prima deve caricare  gli elaborati della tabella vengono considerati solo AX che si chiamino codice (Riferimento)

            Dim GestDB As ClsGenDPVM
            GestDB = New ClsGenDPVM(Parametri.ConnStringLav)

            Dim LDVMN As New List(Of ClsGenDPVM.ClsDPVM)

            ' Rows flagged NoExport are skipped. Any Tipo other than "VM" goes to the permanent
            ' archive, and every entry is written as type "N".
            For Each dr As MalattiaScaricoGrid In DatiScarico
                If Not dr.NoExport Then
                    Dim DPVM As New ClsGenDPVM.ClsDPVM
                    DPVM.DP = dr.Codice
                    DPVM.Valore = dr.Valore
                    DPVM.TipoArchivio = IIf(dr.Tipo = "VM", ClsGenDPVM.TipoArch.VM, ClsGenDPVM.TipoArch.Permanente)
                    DPVM.Tipo = "N"
                    DPVM.Operazione = dr.Operazione   ''1 o -1

                    LDVMN.Add(DPVM)
                End If
            Next
            ' Archives are written before the flag is set and SalvaMalattia runs. A failure here
            ' skips both of those and the event log entry.
            GestDB.InsDPVM(Parametri.CodErogante, SelDip.Percipiente.CodDipendente, LDVMN)

            ' ''------------------------------------------
            ' ''IMPORTARE NELLA GRIGLIA GESTInput I DATI
            ListaDati(0).ScaricoDati = True

            ' Controls are reloaded after ScaricoDati is set, so they reflect the exported state
            ' before the header is saved.
            cGestInput.CaricaDatiControlli(ListaDati, Me)

            ' '' SALVA IN TABELLA DI LAVORO  la testata e le somme
            SalvaMalattia()

            ' Event code 14 is logged only after the export and SalvaMalattia have both completed
            ' without an exception.
            RegistroEventi.RegistraEvento(14, Parametri.IDUtente, 100, Parametri.ConnStringGen, -1, Parametri.CodErogante,
                                          SelDip.Percipiente.CodDipendente, "", "", "Dati Scaricati Tabella Malattia", "", "", False)
        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio("Errore durante lo scarico dei dati: " & ex.Message, MsgBoxStyle.Critical, "Scarica Dati", 0, 14.0F, True, False, "", "", "", "", "")

        End Try
    End Sub

    ''' <summary>
    ''' Styles cells of the coverage-type column only. sender is late-bound, so ColSel, RowSel and
    ''' Clip are resolved at run time.
    ''' </summary>
    Private Sub Grid1_CellChanged(sender As Object, e As C1.Win.FlexGrid.RowColEventArgs) Handles Grid1.GridCellChanged
        With Grid1.GestGriglia

            ''AGGIORNAMENTO DEL VALORE DEL CAMPO DATI RIFERIMENTO
            ''MI DEVO SEGNARE LA RIGA CHE HO  MODIFICATO '
            If sender.colsel = ColonneGiornaliera.TipoCoperturaGiorno Then
                Dim clip As String = sender.clip

                ' Source row is matched on the hidden Riga column. First throws if no row in
                ' listaDatiGriglia has that Riga, and nothing here catches it.
                Dim RigaOrigine = (CType(Grid1.listaDatiGriglia, List(Of Object)).First(Function(c) c.Riga.Equals(CInt(Grid1.OutGrid(sender.RowSel, ColonneGiornaliera.Riga)))))

                ' If the new text differs from the selected cell's stored value, the cell is
                ' styled as modified and the source row is flagged.
                If .CellaSelezionata.valore <> clip Then
                    Grid1.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                    RigaOrigine.Modificata = True
                Else
                    '' RIMETTE IL BACKGROUND COME PRIMA
                    If RigaOrigine.Modificata Then
                        Grid1.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csModificata)
                    Else
                        Grid1.SetCellStyle(sender.RowSel, sender.ColSel, .StiliCella.csStandard)
                    End If

                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Holds a single year value.
    ''' </summary>
    Private Class AnnoItem
        Public Property Anno As Integer

    End Class

    ''' <summary>
    ''' Instance fields rather than constants, so an instance must be created to read them. Pairs
    ''' named Primo/Ultimo give first and last control numbers of a section, for example ND 19 to 32
    ''' in the INPS section.
    ''' </summary>
    Private Class CostantiLocali
        Public NGGStandard As Integer = 25
        Public SesteGiornateSi As String = "S"
        Public SesteGiornateNo As String = "N"
        Public SesteGiornatePerc As Single = 0.2F
        Public DTEventoDal As Integer = 1
        Public DTEventoAl As Integer = 2
        Public TNNumGGEvento As Integer = 1
        Public PrimoNDSezRetr As Integer = 1
        Public UltimoNDSezRetr As Integer = 8
        Public PrimoNDSezINPS As Integer = 19
        Public UltimoNDSezINPS As Integer = 32
        Public PrimoTNSezINPS As Integer = 2
        Public UltimoTNSezINPS As Integer = 27
        Public PrimoDTSezINPS As Integer = 18
        Public UltimoDTSezINPS As Integer = 43
        Public PrimoDTSezAzienda As Integer = 46
        Public UltimoDTSezAzienda As Integer = 59
        Public PrimoTNSezAzienda As Integer = 30
        Public UltimoTNSezAzienda As Integer = 39
        Public PrimoNDSezAzienda As Integer = 33
        Public UltimoNDSezAzienda As Integer = 61
        Public PrimoNDOreSezAzienda As Integer = 47
        Public PrimaRigaSezAzienda As Integer = 1
        Public UltimaRigaSezAzienda As Integer = 13
        ''' <summary>
        ''' Decimal places: 2 for amounts, 5 for rates.
        ''' </summary>
        Public NumDecImporti As Integer = 2
        Public NumDecCompensi As Integer = 5
    End Class

    ''' <summary>
    ''' Column indexes of the daily grid. Riga links a grid row to its source object, and
    ''' TipoCoperturaGiorno is the column whose edits are tracked and saved.
    ''' </summary>
    Private Enum ColonneGiornaliera As Integer
        Modificata = 1
        Riga = 2
        DaDB = 3
        CodErogante = 4
        IDPratica = 5
        Data = 6
        CodDipendente = 7
        TipoCoperturaGiorno = 8
        IDPraticaIniziale = 9
        Diversi = 10
    End Enum

End Class
