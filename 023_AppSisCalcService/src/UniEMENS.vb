' Builds the monthly UniEMENS XML declaration file at the destination path given in the call, and
' reports the outcome to the monitor. CreaUniEMENS loads the lookup tables and the list of
' erogante-percipiente pairs into module fields. DenunciaMensileUnificata then creates the root,
' the sender branch and one branch per pair through CreaRamoXML. Along the way it shares dom,
' root, m_Mittente and m_Erog_perc as module state. Errors are collected in ListaErrori, and the
' file is saved and the run recorded only while that list stays empty.
Imports System
Imports System.Data.SqlClient
Imports System.IO
Imports APWUtility
Imports RenvoLin
Imports System.Data
Imports System.Xml
Imports System.Collections.Generic
Imports AppSisCalc_Service.sc_SisCalc
Imports System.Linq

Partial Module UniEMENS

    ''' <summary>
    ''' Replaced with a fresh document at every DenunciaMensileUnificata run and set to Nothing
    ''' after a successful save; root is the element appended to it.
    ''' </summary>
    Private dom As New XmlDocument
    Private root As XmlElement

    Private rsFili As List(Of cls_TabFiliali.T_TabFiliali)
    Private rCotr As List(Of cls_TabCodTR.T_TabCodTR)
    Private m_ElencoPerc As List(Of Integer)
    Private ElencoDIP As String
    Private ElencoCCC As String
    Private m_Mittente As TMittente
    Private Ordi As astOrdinamenti.T_Struct_Ord
    Private m_Matricola As Double
    Private m_CambiaMatricola As Boolean
    Private m_MatricolaSpet As Double
    Private m_LocalPath As String
    Private m_ndenind As Integer
    Private m_ndenspet As Integer
    Private mEsportaPregresso As Boolean

    Private APL As cls_AnagraficaPercipiente.T_AnaDP
    Private ListaPeriodi As TPeriodi()
    Private TotCIG As TTotCIG()
    Private AutCIG As TAutCIG()
    Private m_Erog_perc As TErogPerc

    Private ListaGiornalieraMalattia As New List(Of TGiornalieraMalattia)

    ''' <summary>
    ''' Reset at the start of each run by Tipo: C and D entries become empty strings, N entries
    ''' become zero, and any other type keeps its previous value.
    ''' </summary>
    Dim GenDP(MaxDP) As T_GenDP
    Dim TNumDP(MaxDP) As Double, CNumDP(MaxDP) As Double, ONumDP(MaxDP) As Boolean
    Dim TS(99, 20) As TTServizio
    Dim Subordinati(MaxDP, 2) As Boolean
    Dim m_1413(50) As Double

    ''' <summary>
    ''' Filled by SplittaErogPerc in CreaUniEMENS; its first item supplies the sender data, and each
    ''' item drives one erogante branch.
    ''' </summary>
    Private ElencoErog_perc As New List(Of TErogPerc)
    Private CodiciCausali As String()

    Private AE As New clsAnagraficaEroganti(0, 0, "", "")
    Private AP As New clsAnagraficaPercipienti
    Private mPagamentoDirettoCIG As New List(Of Integer)

    Dim cUniEMENS As New cls_M_Uniemens
    Dim c600Trascodifica As New cls_M_600_Trascodifica
    Dim c500Trascodifica As New cls_M_500_Trascodifica
    Dim c400Trascodifica As New cls_M_400_Trascodifica
    Dim c300Trascodifica As New cls_M_300_Trascodifica
    Dim c100Trascodifica As New cls_M_100_Trascodifica
    Dim cCampiDP As New cls_CampiDP
    Dim cTabCodTR As New cls_TabCodTR
    Dim cTabFiliali As New cls_TabFiliali
    Dim cCONazioni As New cls_CO_Nazioni
    Dim AM As New clsAusiliariaMese
    Dim cTabMansioni As New cls_TabMansioni
    Dim cCodContratti As New cls_CodContratti
    Dim cAnaDP As New cls_AnagraficaPercipiente
    Dim cTabCauPre As New cls_TabCauPre
    Dim cGesPresenzeLU As New cls_P_GesPresenzeLU
    Dim cTabCIG As New cls_TabCIG


    ''' <summary>
    ''' Funzione interfaccia per creazione UniEMENS.xml
    ''' </summary>
    ''' <param name="chiamata">parametri di chiamata che contengono le caratteristiche di creazione UniEMENS</param>
    ''' <returns>esito di creazione da restituire all'interfaccia</returns>
    Public Function CreaUniEMENS(ByVal chiamata As Chiamata) As Integer

        ' Kept in a module field so every routine of the run reads the same call parameters.
        g_chiamata = chiamata

        Dim Esito As Integer
        Dim Msg As String, Msg1 As String
        Try

            'resetta lista degli errori
            ListaErrori.Clear()

            'carica dati utili per il programma
            cUniEMENS.CaricaDati()
            cCampiDP.CaricaDati()
            c600Trascodifica.CaricaDati()
            c500Trascodifica.CaricaDati()
            c400Trascodifica.CaricaDati()
            c100Trascodifica.CaricaDati()
            c300Trascodifica.CaricaDati()
            cCONazioni.CaricaDati()
            cCodContratti.CaricaDati()
            cAbilitazioni.CaricaAbilitazioni(Proprietario, "", "")
            'Carica la lista di  erogante_percipiente da elaborare
            ElencoErog_perc = SplittaErogPerc(False)

            'setta dati iniziali del monitor
            ComponiMonitor(g_chiamata)
            ' Monitor codes used here are 1000 when starting, 2000 when a file path comes back,
            ' and 412 for collected errors or exceptions.
            AggiornaMonitor(g_chiamata, 0, 0, 1000, "", 0)

            ' The result is the destination path on success and an empty string whenever
            ' ListaErrori holds anything, so the empty case is reported with all collected errors
            ' joined by line breaks.
            Msg = DenunciaMensileUnificata()
            If Msg <> "" Then
                Esito = 2000
                AggiornaMonitor(g_chiamata, 0, 0, Esito, Msg, 0)
            Else
                For Each Msg1 In ListaErrori
                    Msg = Msg & Msg1 & vbCrLf
                Next
                Esito = 412
                AggiornaMonitor(g_chiamata, 0, 0, Esito, Msg, 0)
            End If

        Catch ex As Exception
            ' An exception raised outside DenunciaMensileUnificata's own handler, such as while
            ' loading the lookup tables, is reported with code 412 and this method's name.
            Esito = 412
            AggiornaMonitor(g_chiamata, 0, 0, Esito, ex.Message + " in CreaUniEMENS", 0)
        End Try

        CreaUniEMENS = Esito

    End Function
    Public Function DenunciaMensileUnificata() As String

        Dim Msg As String = ""

        Dim i As Integer, n As Integer
        Try

            'Imposta le variabili utente
            m_ndenind = 0
            m_ndenspet = 0

            'inizializzazione delle array
            n = UBound(Subordinati, 1)
            For i = 1 To n
                Subordinati(i, 1) = False
                Subordinati(i, 2) = False
            Next i

            For i = LBound(GenDP) To UBound(GenDP)
                If GenDP(i).Tipo = "C" Or GenDP(i).Tipo = "D" Then
                    GenDP(i).valore = ""
                ElseIf GenDP(i).Tipo = "N" Then
                    GenDP(i).valore = 0
                End If
            Next

            ' Both matricola fields are set back at every run, since module fields would otherwise
            ' carry values from the previous call.
            m_Matricola = -1
            m_CambiaMatricola = False

            m_LocalPath = Path.GetDirectoryName(g_chiamata.p_Parametri.Destinazione)

            If Not Directory.Exists(m_LocalPath) Then Directory.CreateDirectory(m_LocalPath)

            ' When the folder is still missing, the error is recorded and no branch is built, so
            ' the method returns an empty string.
            If Directory.Exists(m_LocalPath) = False Then
                ListaErrori.Add("Impossibile creare la cartella di destinazione!")
            Else
                ' Any earlier file at the destination is removed first, so a run that ends with
                ' errors leaves no file behind.
                File.Delete(g_chiamata.p_Parametri.Destinazione)

                ' Pregresso export is on only when both the start and the end are given; one empty
                ' bound turns it off.
                mEsportaPregresso = ((g_chiamata.p_Parametri.InizioPregresso <> "") And (g_chiamata.p_Parametri.FinePregresso <> ""))

                Dim clista As List(Of cls_M_Uniemens.T_UniEMENS)
                Dim cUniEmen As cls_M_Uniemens.T_UniEMENS

                dom = New XmlDocument

                'Ricerco il nodo principale del file
                clista = cUniEMENS.M_UniEMENS.FindAll(Function(x As cls_M_Uniemens.T_UniEMENS) x.Livello.Equals(0))
                cUniEmen = clista.Find(Function(x As cls_M_Uniemens.T_UniEMENS) x.Ordinamento.Equals(0))

                ' When the Ordinamento 0 row has no key, no root element is created or appended
                ' here.
                If IsNothing(cUniEmen.Chiave) = False Then
                    root = dom.CreateElement(cUniEmen.Chiave)
                    dom.AppendChild(root)
                End If

                'Creazione ramo mittente
                Call CaricaDatiMittente()
                cUniEmen = clista.Find(Function(x As cls_M_Uniemens.T_UniEMENS) x.Ordinamento.Equals(1))
                CreaRamoXML(root, cUniEmen.Sottolivello, True, g_chiamata.p_Parametri.Destinazione)

                'Creazione dei ramini degli eroganti
                cUniEmen = clista.Find(Function(x As cls_M_Uniemens.T_UniEMENS) x.Ordinamento.Equals(2))

                ' The loop variable is the module field m_Erog_perc, so the current pair sits in
                ' module state during each CreaRamoXML call, and the last pair remains there after
                ' the loop.
                For Each m_Erog_perc In ElencoErog_perc
                    CreaRamoXML(root, cUniEmen.Sottolivello, True, g_chiamata.p_Parametri.Destinazione)
                Next

                ' Saving and MemorizzaEsecuzioneUniEMENS are both skipped when any branch reported
                ' an error.
                If ListaErrori.Count = 0 Then
                    dom.Save(g_chiamata.p_Parametri.Destinazione)
                    dom = Nothing

                    'Applica a log_Esegui progressivo e data dello stesso
                    MemorizzaEsecuzioneUniEMENS(ElencoErog_perc)
                End If

            End If

            If ListaErrori.Count > 0 Then
                Msg = ""
            Else
                Msg = g_chiamata.p_Parametri.Destinazione
            End If

            ' Module fields: the next request of the same run goes on with fresh objects.
            AE = New clsAnagraficaEroganti(0, 0, "", "")
            AP = New clsAnagraficaPercipienti

        Catch ex As Exception
            ' An exception raised before the result is set leaves Msg empty, so CreaUniEMENS
            ' reports this message with the other collected errors under code 412.
            ListaErrori.Add(ex.Message + " in DenunciaMensileUnificata")
        End Try

        Return Msg

    End Function

    ''' <summary>
    ''' Fills m_Mittente from the first erogante in ElencoErog_perc, or from the global setup when
    ''' that erogante has no Cfir value. The erogante lookup and cGlobSetup are created before the
    ''' Try, so an empty ElencoErog_perc makes Item(0) throw to DenunciaMensileUnificata's handler.
    ''' The local AE hides the module field of the same name.
    ''' </summary>
    Private Sub CaricaDatiMittente()
        'Carica i dati del mittente
        Dim AE As New clsAnagraficaEroganti(ElencoErog_perc.Item(0).Erogante, 0, "", "")

        Dim cGlobSetup As New cls_GlobSetup

        Try
            cGlobSetup.Init(g_chiamata.p_IDUtente, 0)

            With m_Mittente
                ' When the erogante has no rows, the identity fields keep whatever m_Mittente
                ' already held, and only DuplicaPresenze is set in every case.
                If AE.dataTable.Rows.Count > 0 Then
                    If Trim(Nz(AE.dataTable.Rows.Item(0)("Cfir"), "", True)) = "" Then
                        .RagSoc = Nz(cGlobSetup.rsGlobSetup("T1"), "", True)
                        .CodFisc = Nz(cGlobSetup.rsGlobSetup("T9"), "", True)
                        .CodFiscMittente = Nz(cGlobSetup.rsGlobSetup("T10"), "", True)
                        .CodSedeInvio = Nz(cGlobSetup.rsGlobSetup("T12"), "", True)
                        .TipoSoggetto = Nz(cGlobSetup.rsGlobSetup("n3"), 0, True)
                    Else
                        .RagSoc = Nz(AE.dataTable.Rows.Item(0)("Rags"), "", True)
                        .CodFisc = Nz(AE.dataTable.Rows.Item(0)("Picf"), "", True)
                        .CodFiscMittente = Nz(AE.dataTable.Rows.Item(0)("Cfir"), "", True)
                        .CodSedeInvio = Nz(AE.dataTable.Rows.Item(0)("Csap"), "", True)
                        ' TipoSoggetto is fixed at 1 for an erogante with its own Cfir, while the
                        ' global setup supplies it from n3.
                        .TipoSoggetto = 1
                    End If
                End If
                .DuplicaPresenze = Nz(cGlobSetup.rsGlobSetup("o10"), False, True)
            End With
        Catch ex As Exception
            ListaErrori.Add(ex.Message + " in CaricaDatiMittente")
        End Try
        cGlobSetup = Nothing
        AE = Nothing
    End Sub

    ''' <summary>
    ''' AutCIG is indexed by IDCIG, not by position. Each record raises the upper bound to Length+1,
    ''' so 3 records give length 7, indices 0 to 6, or to IDCIG when that is larger.
    ''' </summary>
    Private Sub CaricaTabCIG(ByVal CodErogante As Integer)
        ' This local instance hides the module cTabCIG field, so the list loaded for this erogante
        ' is read only here.
        Dim cTabCIG As New cls_TabCIG
        Dim m_lista As List(Of cls_TabCIG.T_TabCIG)

        Try
            cTabCIG.CaricaDati(CodErogante)

            m_lista = cTabCIG.L_TabCIG

            ' Both arrays restart with a single slot on each call, so codes from a previous
            ' erogante are dropped.
            ReDim AutCIG(0)
            ReDim TotCIG(0)

            For Each m_TabCIG As cls_TabCIG.T_TabCIG In m_lista
                ' With IDCIG order, a first record with IDCIG 10 gives upper bound Max(2, 10) =
                ' 10. A next record with IDCIG 3 gives Max(12, 3) = 12 and writes slot 3, so the
                ' arrays only grow and each slot is reached by its IDCIG.
                ReDim Preserve AutCIG(Math.Max(AutCIG.Length + 1, m_TabCIG.IDCIG))
                ' TotCIG grows in step with AutCIG, but no values are written to it here.
                ReDim Preserve TotCIG(Math.Max(TotCIG.Length + 1, m_TabCIG.IDCIG))

                With AutCIG(m_TabCIG.IDCIG)
                    .Codice = Nz(m_TabCIG.Codice, "", True)
                    .Ticket_Autorizz = Nz(m_TabCIG.Autorizzazione, "", True)
                    ' Null numeric fields become -1 and null text fields become empty strings.
                    .DP = Nz(m_TabCIG.DP, -1, True)
                    ' PagDiretto is X only when NoTicket is the text 1; any other or null value
                    ' gives an empty string.
                    .PagDiretto = IIf(Nz(m_TabCIG.NoTicket, "", True) = "1", "X", "")
                    .CIGCong = Nz(m_TabCIG.CIGCong, -1, True)
                    .CtrAdd = Nz(m_TabCIG.CtrAdd, -1, True)
                    .PeriodoDal = Nz(m_TabCIG.PeriodoDal, "", True)
                    .PeriodoAl = Nz(m_TabCIG.PeriodoAl, "", True)
                    .CodCausUniEmens = Nz(m_TabCIG.CodCausUniemens, "", True)
                    .CodCausAdd = Nz(m_TabCIG.CodCausAdd, "", True)
                End With
            Next
        Catch ex As Exception
            ' On an exception, the arrays keep the records copied before it.
            ListaErrori.Add(ex.Message + " in CaricaTabCIG")
        End Try

    End Sub

End Module
