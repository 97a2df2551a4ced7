' Builds the rows of F24 payment forms for one paying entity and period by splitting employees'
' computed values across cost centres, then replaces the stored rows of the affected sheets.
' CreaF24 is the entry point. It copies its arguments into the module-level Parametri, which most
' other methods and the F24Dati constructor read, so it must run first, and each new call
' overwrites the values for all of them. It then checks for conflicting sheets, builds the
' cost-centre totalisers in lTotCC, sums each retained employee's shares into them, and adds
' preserved and INPS rows to ListaTributi. ClsF24Tributi computes the other sections,
' NumeraFogliF24 places rows on sheets, CancellaDatiEsistenti removes old rows, and the Importa
' calls write new ones. Most errors are appended to ListaErrori, which CreaF24 clears at the
' start, rather than raised.
Imports QUARETROEntity
Imports QUARETROEntity.Models
Imports EvmeLin
Imports QUARETROEntityExt
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports Microsoft.EntityFrameworkCore.Storage

Public Module F24
    ''' <summary>
    ''' Holds the arguments of the current CreaF24 call. Because the module is shared state, methods
    ''' read these fields instead of taking parameters. lCentriCosto holds cost-centre codes as
    ''' strings and is compared with CStr of integer codes. sCentriCosto is the comma-separated form
    ''' stored on sheet headers, and empty means no selection.
    ''' </summary>
    Private Structure SParametri
        Public CodErogante As Integer
        Public ConnStringLav As String
        Public ConnStringGen As String
        Public Periodo As String
        Public sCentriCosto As String
        Public lCentriCosto As List(Of String)
        Public Complessivo As Boolean
        Public IDUtente As Integer
    End Structure
    Private Parametri As SParametri

    ''' <summary>
    ''' Employees kept by CreaF24 because at least one of their cost centres is in the selection. It
    ''' is cleared on every run and handed to CalcolaTributiINPS, which takes their employee codes.
    ''' </summary>
    Dim ListaPercipienti As New List(Of PercipienteCC)
    ''' <summary>
    ''' Totalisers rebuilt by CaricaCentriCosto on each run. Position 0 is the "Totali" entry with
    ''' code -1, which TotalizzaCentriDiCosto treats as the grand total and updates alongside every
    ''' centre. Position 1 holds the code 0 default centre whenever it was inserted.
    ''' </summary>
    Public lTotCC As New List(Of TotalizzatoreCentrodiCosto)
    ''' <summary>
    ''' Municipality rules loaded in CreaF24. Each rule names a value slot (IDDP), a source for the
    ''' municipality code, a default code and a tribute code, and TotalizzaCentriDiCosto routes
    ''' values through them.
    ''' </summary>
    Dim lF24ComuniParametri As New List(Of clsComuni.TF24ComuniParametri)
    ''' <summary>
    ''' Flags filled by VerificaPresenzaTributo after the old rows are deleted. CreaF24 passes them
    ''' to ImportaTributiErario and skips ImportaTributiInail when Inail is True.
    ''' </summary>
    Dim m_ControlloInserimenti As New T_ControlloInserimenti
    ''' <summary>
    ''' F24 rows collected during one run. SalvaTributiNonGestiti adds rows kept from existing
    ''' sheets and CalcolaTributiINPS adds INPS rows. NumeraFogliF24 then gives every row in the
    ''' list a sheet and row number.
    ''' </summary>
    Public ListaTributi As New List(Of F24Dati)
    Dim Contatore(6) As T_Contatore
    ''' <summary>
    ''' Paying-entity record loaded by CreaF24 with FirstOrDefault, so it is Nothing when no row
    ''' matches. CalcolaTributiINPS reads its branch codes for the group with branch 0.
    ''' </summary>
    Public AE As New GAnaErog

    ''' <summary>
    ''' One cost-centre share of an employee. PercCC is a fraction of the employee's workable hours,
    ''' and CaricaCentriCosto builds the shares so that they sum to 1.
    ''' </summary>
    Public Class CentriDiCosto
        Public CodiceCC As Integer
        Public PercCC As Double
    End Class
    ''' <summary>
    ''' Groups an employee with his computed values, region codes, two addresses and cost-centre
    ''' shares. TotalizzaCentriDiCosto reads all of these together.
    ''' </summary>
    Public Class PercipienteCC
        Public Percipiente As ZAnaDp
        Public Indirizzo As New ClsIndirizzo.CIndirizzo
        Public IndirizzoAP As New ClsIndirizzo.CIndirizzo
        ''' <summary>
        ''' This initialiser reads Parametri.ConnStringLav when the object is created, so Parametri
        ''' must be filled before any New PercipienteCC. CreaF24 then replaces the instance with the
        ''' one it has already loaded.
        ''' </summary>
        Public cGenDP As New ClsGenDPVM(Parametri.ConnStringLav)
        ''' <summary>
        ''' Uses indexes 1 to 4 only. InizializzaCodiciRegione fills each with a region code from 1
        ''' to 40, or 0 when the value is out of range.
        ''' </summary>
        Public CodReg(4) As Double
        Public lCC As New List(Of CentriDiCosto)
    End Class
    ''' <summary>
    ''' Running sums for one cost centre, or for all centres at position 0 of lTotCC.
    ''' TotalizzaCentriDiCosto uses a value's slot number directly as the TNumDP index and a region
    ''' code directly as the RiepReg index.
    ''' </summary>
    Public Class TotalizzatoreCentrodiCosto
        Public CodiceCC As Integer
        Public DescrCC As String
        ''' <summary>
        ''' Has slots 0 to 4000 addressed by value number. A value numbered above 4000 raises an
        ''' index error in TotalizzaCentriDiCosto.
        ''' </summary>
        Public TNumDP(4000) As Double
        ''' <summary>
        ''' Indexed by region codes 0 to 40, so the list from CaricaRegioni must reach those
        ''' positions. Each totaliser gets its own freshly loaded list, so sums do not mix between
        ''' centres.
        ''' </summary>
        Public RiepReg As New List(Of clsRegioni.TRegioni)
        Public RiepComu As New List(Of clsComuni.TComuni)
    End Class
    ''' <summary>
    ''' Each flag is True when rows of that kind are still stored for the period after
    ''' CancellaDatiEsistenti has run.
    ''' </summary>
    Public Class T_ControlloInserimenti
        Public Inail As Boolean
        Public Erario1712 As Boolean
        Public Erario1713 As Boolean
    End Class
    ''' <summary>
    ''' One F24 line before it is saved. Foglio and Nuri are 0 until NumeraFogliF24 runs. Gestito is
    ''' False only for rows brought back by SalvaTributiNonGestiti. The INPS rows built here set
    ''' CentriDiCosto to "-1" instead of the selection string.
    ''' </summary>
    Public Class F24Dati
        Public Sezione As Variabili.F24Sezione
        Public CodErogante As Integer
        Public Peri As String
        Public Foglio As Integer
        Public Nuri As Integer
        Public CoRe As String
        Public CoTr As String
        Public Rate As String
        Public Anno As String
        Public Rite As Double
        Public ImDe As Double
        Public ImCr As Double
        Public Rest As Double
        Public Cred As Double
        Public Inte As Double
        Public Ravv As String
        Public Varia As String
        Public Acc As String
        Public Saldo As String
        Public Nimm As Double
        Public CoSe As String
        Public CaCo As String
        Public CoPo As String
        Public PoNu As String
        Public PoCC As String
        Public Nume As String
        Public Caus As String
        Public Main As String
        Public Peda As String
        Public Peal As String
        Public Ravve As Boolean
        Public DaRavvedere As Boolean
        Public ErrRavv As Boolean
        Public DaRateizzare As Boolean
        Public Gestito As Boolean = True
        Public CentriDiCosto As String
        Public CreditoAutomatico As Boolean = False

        ''' <summary>
        ''' Copies the entity, period and selection string from Parametri, so it must be called
        ''' during a run. Nullable amounts become 0 and nullable flags become False through Nz. The
        ''' trailing optional strings fill CoSe, CaCo, Main, Peda and Peal in that order. For
        ''' example, the INPS debit row passes Filiale_Csap, "DM10", Filiale_Cod and Peri_Pnup,
        ''' which gives CoSe = Csap, CaCo = "DM10", Main = branch code and Peda = period.
        ''' </summary>
        Sub New(ByVal pSezione As Variabili.F24Sezione, ByVal pCore As String, ByVal pCoTr As String, ByVal pRate As String, ByVal pAnno As String, ByVal pRite As Double?, ByVal pImDe As Double?, ByVal pImCr As Double?, ByVal pRest As Double?, ByVal pCred As Double?, ByVal pInte As Double?, ByVal pRavve As Boolean?, ByVal pErrRavv As Boolean?, ByVal pGestito As Boolean, Optional ByVal pCoSe As String = "", Optional ByVal pCaco As String = "", Optional ByVal pMain As String = "", Optional ByVal pPeda As String = "", Optional ByVal pPeal As String = "")
            Sezione = pSezione
            CodErogante = Parametri.CodErogante
            Peri = Parametri.Periodo
            Foglio = 0
            Nuri = 0
            CoRe = pCore
            CoTr = pCoTr
            Rate = pRate
            Anno = pAnno
            Rite = CDbl(Nz(pRite, 0, True))
            ImDe = CDbl(Nz(pImDe, 0, True))
            ImCr = CDbl(Nz(pImCr, 0, True))
            Rest = CDbl(Nz(pRest, 0, True))
            Cred = CDbl(Nz(pCred, 0, True))
            Inte = CDbl(Nz(pInte, 0, True))
            Ravve = CBool(Nz(pRavve, False, True))
            ErrRavv = CBool(Nz(pErrRavv, False, True))
            CentriDiCosto = Parametri.sCentriCosto
            Gestito = pGestito
            CoSe = pCoSe
            CaCo = pCaco
            Main = pMain
            Peda = pPeda
            Peal = pPeal
        End Sub
    End Class
    Public Class CFoglio
        Public Foglio As String
        Public CentriDiCosto As String
    End Class
    Public Structure T_Contatore
        Public Foglio As Integer
        Public Riga As Integer
    End Structure

    ''' <summary>
    ''' Splits one employee's hours into cost-centre fractions. Every hour row of the employee
    ''' except those on centre DP405 becomes Valore / OreLavorabili, or 0 when OreLavorabili is 0.
    ''' Centre DP405 then receives 1 minus the sum. For example, 160 workable hours with 40 on
    ''' centre 3 and 80 on centre 5 gives 0.25 and 0.5, and DP405 gets 0.25. If the listed hours
    ''' exceed OreLavorabili, the remainder is negative.
    ''' </summary>
    Private Function CaricaCentriCosto(ByVal CodDipendente As Integer, ByVal OreLavorabili As Double, ByVal DP405 As Integer) As List(Of CentriDiCosto)
        Dim CentriCosto As New List(Of CentriDiCosto)
        Dim percCCTot As Double = 0
        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim sOreCC = From x In dbP.ZAnaOreCcs
                             Where x.CodErogante.Equals(Parametri.CodErogante) And x.CodDipendente.Equals(CodDipendente) And Not x.Idcent.Equals(DP405)
                For Each cc In sOreCC
                    Dim CentroCosto As New CentriDiCosto With {
                        .CodiceCC = cc.Idcent,
                        .PercCC = If(OreLavorabili <> 0, cc.Valore / OreLavorabili, 0)
                    }
                    ' Running total of the listed fractions. The DP405 entry added below is built
                    ' from it, so that entry must come after the loop.
                    percCCTot += CentroCosto.PercCC
                    CentriCosto.Add(CentroCosto)
                Next

                Dim ccPM As New CentriDiCosto With {
                            .CodiceCC = DP405,
                            .PercCC = 1 - percCCTot
                        }
                CentriCosto.Add(ccPM)
            End Using
        Catch ex As Exception
            ' On failure the error is logged and whatever was built so far is returned, possibly
            ' without the DP405 remainder entry.
            ListaErrori.Add($"{ex.Message} in CaricaCentriCosto of modulo F24")
        End Try

        Return CentriCosto

    End Function
    ''' <summary>
    ''' Builds the totaliser list in a fixed order. The "Totali" entry with code -1 comes first,
    ''' then one entry per cost-centre table row of the entity. If the table has no code 0, a
    ''' "PREDEFINITO" entry is inserted at position 1. Each entry loads its own region list.
    ''' </summary>
    Private Function CaricaCentriCosto() As List(Of TotalizzatoreCentrodiCosto)
        Dim lTotCC As New List(Of TotalizzatoreCentrodiCosto)
        Dim clsR As New clsRegioni

        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)

                Dim lRegioni As New List(Of clsRegioni.TRegioni)
                lRegioni = clsR.CaricaRegioni(Parametri.ConnStringGen)
                Dim TotCC As New TotalizzatoreCentrodiCosto With {
                    .CodiceCC = -1,
                    .DescrCC = "Totali",
                    .RiepReg = lRegioni
                }
                ' Adding Totali first keeps it at index 0, which TotalizzaCentriDiCosto addresses
                ' directly.
                lTotCC.Add(TotCC)

                ' INSERISCO IL CC PREDEFINITO
                ' Per importare in solido come faceva prima Sinergia aggiungere questo elemento nella tabella centri di costo
                '  IDCent = 0
                '  DeCC   = PREDEFINITO

                Dim sCentriDiCosto = From x In dbP.ZTabCentriCostos
                                     Where x.CodErogante.Equals(Parametri.CodErogante)
                For Each cc In sCentriDiCosto
                    Dim lRegioniCC As New List(Of clsRegioni.TRegioni)
                    lRegioniCC = clsR.CaricaRegioni(Parametri.ConnStringGen)
                    Dim TotCCperReg As New TotalizzatoreCentrodiCosto With {
                        .CodiceCC = cc.Idcent,
                        .DescrCC = cc.Decc,
                        .RiepReg = lRegioniCC
                    }
                    lTotCC.Add(TotCCperReg)
                    ' With no selection string, every table centre is added to
                    ' Parametri.lCentriCosto, which is the list CreaF24 received. CreaF24 then
                    ' keeps employees on any centre. The code 0 centre is added only if it is a
                    ' table row.
                    If Parametri.sCentriCosto = String.Empty Then Parametri.lCentriCosto.Add(cc.Idcent)
                Next

                If Not lTotCC.Where(Function(x) x.CodiceCC.Equals(0)).Any Then
                    Dim lRegioniCC As New List(Of clsRegioni.TRegioni)
                    lRegioniCC = clsR.CaricaRegioni(Parametri.ConnStringGen)
                    Dim TotCCperReg As New TotalizzatoreCentrodiCosto With {
                        .CodiceCC = 0,
                        .DescrCC = "PREDEFINITO",
                        .RiepReg = lRegioniCC
                    }
                    ' Insert at 1 rather than Add keeps Totali at index 0 and places the default
                    ' centre just after it.
                    lTotCC.Insert(1, TotCCperReg)
                End If
            End Using
        Catch ex As Exception
            ' On failure the partly built list is returned. An empty or short list makes the
            ' lTotCC lookups in TotalizzaCentriDiCosto fail.
            ListaErrori.Add(ex.Message & " in CaricaCentriCosto of modulo F24")
        End Try

        Return lTotCC

    End Function
    ''' <summary>
    ''' Adds one employee into the totalisers, once per cost-centre share. For each share, every "N"
    ''' value numbered 101 or higher is multiplied by the fraction and added to that centre and to
    ''' Totali. Selected values are then added into the region summaries at the employee's region
    ''' codes and into the municipality summaries. For example, a value of 1000 at slot 1167 with
    ''' share 0.25 adds 250 to TNumDP(1167) of both entries and to Imp1167 of region CodReg(1).
    ''' </summary>
    Public Sub TotalizzaCentriDiCosto(ByVal pp As PercipienteCC)
        Try
            For Each CC In pp.lCC
                Dim pxCC = CC
                ' Holds only this share's scaled values and is recreated for each centre. The
                ' region and municipality steps below read from it instead of the cumulative
                ' TNumDP.
                Dim NumDP(4000) As Double
                ' Returns -1 when the centre has no totaliser. The next lTotCC(IDcc) then raises,
                ' and the Catch logs it and ends the loop for this employee's remaining shares.
                Dim IDcc As Integer = lTotCC.FindIndex(Function(x) x.CodiceCC.Equals(pxCC.CodiceCC))
                For Each riga In pp.cGenDP.GenDP.Where(Function(x) x.Tipo.Equals("N") And x.DP >= 101)
                    lTotCC(IDcc).TNumDP(riga.DP) += riga.Valore * pxCC.PercCC
                    lTotCC(0).TNumDP(riga.DP) += riga.Valore * pxCC.PercCC
                    NumDP(riga.DP) = riga.Valore * pxCC.PercCC
                Next

                ' CodReg holds Doubles from 0 to 40, and assigning to an Integer gives the list
                ' index. Region code 0 gathers employees whose code was out of range.
                Dim idreg As Integer = pp.CodReg(1)
                lTotCC(0).RiepReg(idreg).Imp1167 += NumDP(1167)
                lTotCC(IDcc).RiepReg(idreg).Imp1167 += NumDP(1167)
                idreg = pp.CodReg(2)
                lTotCC(0).RiepReg(idreg).Imp1115 += NumDP(1115)
                lTotCC(IDcc).RiepReg(idreg).Imp1115 += NumDP(1115)

                ' INPS
                idreg = pp.CodReg(3)
                lTotCC(0).RiepReg(idreg).Imp886 += NumDP(886)
                lTotCC(0).RiepReg(idreg).Imp1211 += NumDP(1211)
                lTotCC(0).RiepReg(idreg).Imp885 += NumDP(885)
                lTotCC(0).RiepReg(idreg).Imp2051 += NumDP(2051)

                lTotCC(IDcc).RiepReg(idreg).Imp886 += NumDP(886)
                lTotCC(IDcc).RiepReg(idreg).Imp1211 += NumDP(1211)
                lTotCC(IDcc).RiepReg(idreg).Imp885 += NumDP(885)
                lTotCC(IDcc).RiepReg(idreg).Imp2051 += NumDP(2051)

                ' INAIL
                idreg = pp.CodReg(4)
                ' The INAIL block adds into the same four fields as the INPS block, taking slots
                ' 1614, 1616, 1613 and 2055 at region CodReg(4). When CodReg(3) equals CodReg(4),
                ' both blocks add into the same region entry.
                lTotCC(0).RiepReg(idreg).Imp886 += NumDP(1614)
                lTotCC(0).RiepReg(idreg).Imp1211 += NumDP(1616)
                lTotCC(0).RiepReg(idreg).Imp885 += NumDP(1613)
                lTotCC(0).RiepReg(idreg).Imp2051 += NumDP(2055)

                lTotCC(IDcc).RiepReg(idreg).Imp886 += NumDP(1614)
                lTotCC(IDcc).RiepReg(idreg).Imp1211 += NumDP(1616)
                lTotCC(IDcc).RiepReg(idreg).Imp885 += NumDP(1613)
                lTotCC(IDcc).RiepReg(idreg).Imp2051 += NumDP(2055)

                'COMUNI
                For Each comune In lF24ComuniParametri
                    Dim pxComune = comune
                    If NumDP(pxComune.IDDP) Then
                        Dim ComParz As New clsComuni.TComuni
                        Dim cod_Comune As String = String.Empty
                        Dim CaricoSuDo As String = String.Empty
                        ' ToLower makes the match ignore case. "coco" takes the code from the
                        ' primary address, "cocoap" from the second address, and any other text is
                        ' read by GetProp as a property name on the employee record.
                        Select Case pxComune.CodComune.ToLower
                            Case "coco"
                                cod_Comune = pp.Indirizzo.Coco
                            Case "cocoap"
                                cod_Comune = pp.IndirizzoAP.Coco
                            Case Else
                                cod_Comune = GetProp(pp.Percipiente, pxComune.CodComune)
                        End Select
                        ComParz.DP = pxComune.DP
                        ComParz.Valore = NumDP(pxComune.IDDP)
                        ' An empty code falls back to the rule's CodComuneDefault, so every merged
                        ' entry has a municipality code.
                        If cod_Comune <> String.Empty Then
                            CaricoSuDo = cod_Comune
                        Else
                            CaricoSuDo = pxComune.CodComuneDefault
                        End If
                        ComParz.CodComune = CaricoSuDo
                        ComParz.CodTributo = pxComune.CodTributo

                        ' An existing entry with the same key gets the value added to it,
                        ' otherwise a new entry is appended. This keeps at most one entry per key
                        ' in each list.
                        Dim index As Integer = lTotCC(IDcc).RiepComu.FindIndex(Function(x) x.DP.Equals(pxComune.DP) And x.CodComune.Equals(CaricoSuDo) And x.CodTributo.Equals(pxComune.CodTributo))
                        If index >= 0 Then
                            lTotCC(IDcc).RiepComu(index).Valore += ComParz.Valore
                        Else
                            lTotCC(IDcc).RiepComu.Add(ComParz)
                        End If
                        Dim indexTot As Integer = lTotCC(0).RiepComu.FindIndex(Function(x) x.DP.Equals(pxComune.DP) And x.CodComune.Equals(CaricoSuDo) And x.CodTributo.Equals(pxComune.CodTributo))
                        If indexTot >= 0 Then
                            lTotCC(0).RiepComu(indexTot).Valore += ComParz.Valore
                        Else
                            ' Totali receives ComParz.Clone rather than the instance the centre
                            ' list may already hold. If both lists held one shared object, each
                            ' later += would count the value twice.
                            lTotCC(0).RiepComu.Add(ComParz.Clone)
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in TotalizzaCentriDiCosto of modulo F24")
        End Try
    End Sub

    ''' <summary>
    ''' Runs one full F24 build. The order of steps matters. SalvaTributiNonGestiti reads stored
    ''' rows before CancellaDatiEsistenti deletes them. NumeraFogliF24 runs after every calculation
    ''' has filled ListaTributi. VerificaPresenzaTributo runs after the deletion, so its flags
    ''' describe the rows that remain. CalcolaRitenuteCompensi runs after CreaFogliGen because it
    ''' reads the rows just written.
    ''' </summary>
    Public Sub CreaF24(ByVal CodErogante As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String, ByVal Periodo As String, sCentriCosto As String, lCentriCosto As List(Of String), ByVal Complessivo As Boolean, ByVal IDUtente As Integer) 'Compila tabelle

        Parametri.CodErogante = CodErogante
        Parametri.ConnStringLav = ConnStringLav
        Parametri.ConnStringGen = ConnStringGen
        Parametri.Periodo = Periodo
        Parametri.sCentriCosto = sCentriCosto
        Parametri.lCentriCosto = lCentriCosto
        Parametri.Complessivo = Complessivo
        Parametri.IDUtente = IDUtente

        Try
            ' Clearing here means ListaErrori, ListaTributi and ListaPercipienti describe only
            ' this run. Callers read the errors after CreaF24 returns.
            ListaErrori.Clear()
            ListaTributi.Clear()
            ListaPercipienti.Clear()
            ' A nonzero result is the number of an existing sheet whose cost centres overlap the
            ' selection. In that case nothing is computed or deleted, and only the message below
            ' is shown.
            Dim esito As Integer = VerificaCentriCosto()

            If esito = 0 Then
                Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)

                    AE = dbP.GAnaErogs.FirstOrDefault(Function(x) x.CodErogante.Equals(Parametri.CodErogante))

                    lTotCC = CaricaCentriCosto()
                    Dim clsC As New clsComuni
                    lF24ComuniParametri = clsC.CaricaF24ComuniParametri(Parametri.ConnStringGen)

                    ' Only employees with Flst set are considered. The list is materialised so the
                    ' loop can open further queries while it runs.
                    Dim lPercipienti = dbP.ZAnaDps.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Flst).ToList
                    For Each C In lPercipienti
                        Dim cGenDP As New ClsGenDPVM(Parametri.CodErogante, C.CodDipendente, 1, Parametri.ConnStringLav)
                        Dim listCC As New List(Of CentriDiCosto)
                        ' Value 3035 is passed as the workable hours, and value 405 is truncated
                        ' by Int and CInt to the centre that takes the remaining share. For
                        ' example, 3.7 becomes centre 3.
                        listCC = CaricaCentriCosto(C.CodDipendente, cGenDP.CercaElemento(3035).Valore, CInt(Int(cGenDP.CercaElemento(405).Valore)))
                        Dim NewPercipiente As New PercipienteCC
                        For Each CC In listCC
                            Dim pxCC = CC
                            ' Shares are compared by string, so centre 3 matches only the text "3"
                            ' in the selection. An employee with no matching share is skipped
                            ' completely and is neither totalled nor passed to CalcolaTributiINPS.
                            If (Parametri.lCentriCosto.Any(Function(x) x.Equals(CStr(pxCC.CodiceCC)))) Then NewPercipiente.lCC.Add(pxCC)
                        Next
                        If NewPercipiente.lCC.Any Then
                            NewPercipiente.Percipiente = C
                            NewPercipiente.cGenDP = cGenDP
                            NewPercipiente.CodReg = InizializzaCodiciRegione(cGenDP)
                            Dim clsInd = New ClsIndirizzo
                            NewPercipiente.Indirizzo = clsInd.EstraiIndirizzo(C.CodErogante, C.CodDipendente, ClsIndirizzo.E_TipoIndirizzo.AC0101, Parametri.ConnStringLav, Parametri.ConnStringGen, DateTime.MinValue)
                            NewPercipiente.IndirizzoAP = clsInd.EstraiIndirizzo(C.CodErogante, C.CodDipendente, ClsIndirizzo.E_TipoIndirizzo.AP0101, Parametri.ConnStringLav, Parametri.ConnStringGen, DateTime.MinValue)
                            ListaPercipienti.Add(NewPercipiente)
                            ' Called only after CodReg and both addresses are set, because the
                            ' region and municipality steps read them.
                            TotalizzaCentriDiCosto(NewPercipiente)
                        End If
                    Next

                    ' Periodo is six characters, year then month, as the Substring calls here and
                    ' in CalcolaTributiINPS show. Month "11" triggers the check on the F12 state
                    ' flag.
                    If Parametri.Periodo.Substring(4, 2) = "11" Then
                        Dim cls As New clsControlloStato(Parametri.ConnStringLav)
                        If Not cls.GetStato(Parametri.CodErogante).F12 Then
                            ' Answering Yes runs CalcolaImpostaSostitutiva for this entity only,
                            ' with msg False so its own confirmation window is not shown. That
                            ' method sets F12 to True.
                            If MsgBoxResult.Yes = GestioneMessaggi.FinestraMessaggio("Il calcolo dell'Imposta sostitutiva non è stato eseguito!" & vbCrLf & "Si desidera eseguirlo adesso?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Calcolo imposta sostitutiva", 0, 14.0F, True, False, "", "", "", "", "").TastoPremuto Then
                                Dim lErogante As New List(Of Integer) From {Parametri.CodErogante}
                                CalcolaImpostaSostitutiva(lErogante, Parametri.ConnStringLav, False)
                            End If
                        End If
                    End If

                    Dim clsTributi As New ClsF24Tributi(Parametri.CodErogante, Parametri.Periodo, Parametri.sCentriCosto, Parametri.Complessivo, Parametri.ConnStringLav)
                    With clsTributi
                        ' Runs before the deletion below because it reads the rows of the sheets
                        ' about to be removed and keeps them in ListaTributi.
                        SalvaTributiNonGestiti()

                        .CalcolaTributiErario()
                        .CalcolaTributiComuni()
                        ' The INPS rows are built in this module from the retained employees, not
                        ' by a ClsF24Tributi method.
                        CalcolaTributiINPS(clsTributi, ListaPercipienti)
                        .CalcolaTributiRegioni()
                        .CalcolaTributiAltriEnti()
                        .CalcolaTributiINAIL()
                        .CalcolaCreditiErogante()

                        NumeraFogliF24()

                        ' The deletion is placed after all calculations, so a failure in the steps
                        ' above leaves the stored sheets in place.
                        CancellaDatiEsistenti()
                        VerificaPresenzaTributo()

                        .ImportaTributiErario(m_ControlloInserimenti)
                        .ImportaTributiINPS()
                        .ImportaTributiRegioni()
                        .ImportaTributiComuni()
                        ' INAIL rows are imported only when none remain for the period after the
                        ' deletion.
                        If m_ControlloInserimenti.Inail = False Then
                            .ImportaTributiInail()
                        End If
                        .ImportaTributiAltriEnti()

                        .CreaFogliGen()
                        CalcolaRitenuteCompensi()
                        .CreaTotaliGen()

                        .VerificaSaldiNegativi()
                    End With
                End Using
            Else
                ' The sheet number comes from VerificaCentriCosto and tells the user which stored
                ' sheet must be removed first.
                Call GestioneMessaggi.FinestraMessaggio("Nel foglio " & esito & " sono presenti dati relativi ai centri di costo selezionati!" & vbCrLf & "Eliminare il foglio per eseguire l'importazione.", MsgBoxStyle.Exclamation, "Carica dati", 0, 14.0F, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CreaF24 of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' Builds INPS rows from the temporary print table. UniDM.GeneraUniDM runs first for the entity
    ''' and the retained employees, and the queries below then read WTmpStampas rows for this user
    ''' and entity. Model 18 rows give one DM10 row plus optional CXX and C10 rows per branch. Model
    ''' 17 rows give up to six debit rows per branch with codes taken from the branch record. Every
    ''' row gets CentriDiCosto "-1".
    ''' </summary>
    Public Sub CalcolaTributiINPS(ByVal c24Tributi As ClsF24Tributi, ByVal ListaPercipienti As List(Of PercipienteCC))
        Dim Filiale_Main As String = String.Empty
        Dim Filiale_Cod As String = String.Empty
        Dim Filiale_Fila As String = String.Empty
        Dim Filiale_Csap As String = String.Empty
        Dim clsF As New RenvoLin.clsFiliali(Parametri.ConnStringLav, Parametri.CodErogante, "")
        Dim CodViin(6) As String
        Dim CollInps(6) As String
        Dim AziendeConConguaglio As New List(Of Integer)
        Dim Dipendenti_Rif As New List(Of Integer)
        Dim Peri_Pnup As String = String.Empty

        Try
            Call c24Tributi.InizializzaListaCC()

            AziendeConConguaglio.Add(Parametri.CodErogante)
            For Each pp In ListaPercipienti
                Dipendenti_Rif.Add(pp.Percipiente.CodDipendente)
            Next
            Call UniDM.GeneraUniDM(AziendeConConguaglio, Dipendenti_Rif, Parametri.ConnStringLav, Parametri.ConnStringGen, Parametri.IDUtente, True, False)

            Using dbP As New APWGENContext(Parametri.ConnStringGen)
                Dim RigheTmp = (From x In dbP.WTmpStampas
                                Where x.Idutente = Parametri.IDUtente AndAlso
                                        x.Modello = 18 AndAlso
                                        x.CodErogante = Parametri.CodErogante AndAlso
                                        x.Livello1 = "0").AsEnumerable.GroupBy(Function(x) x.N04)

                ' One group per branch number N04. Debito, Credito and the two CCC sums come from
                ' columns N09 to N12. Sorting by n04 puts branch 0 first.
                Dim GR = (From g In RigheTmp
                          Select Debito = g.Sum(Function(x) x.N09),
                                 Credito = g.Sum(Function(x) x.N10),
                                 n04 = g.Key,
                                 CCC604 = g.Sum(Function(x) x.N11),
                                 CCC605 = g.Sum(Function(x) x.N12),
                                 CCC833 = g.Sum(Function(x) x.N13)
                          Order By n04).ToList

                For Each g In GR
                    Dim pxG = g
                    ' Branch 0 uses the entity record AE, and other branches use the matching
                    ' branch row. If no branch row matches, the Filiale_ values from the previous
                    ' group stay in place.
                    If pxG.n04 = 0 Then
                        Filiale_Csap = Nz(AE.Csap, "", True)
                        Filiale_Main = Trim(Nz(AE.Main, "", True))
                        ' Removes the last two characters when the code is longer than two. For
                        ' example, "1234AB" becomes "1234".
                        If Len(Filiale_Main) > 2 Then
                            Filiale_Main = Trim(Mid(Filiale_Main, 1, Len(Filiale_Main) - 2))
                        End If
                        Filiale_Cod = Filiale_Main
                        Filiale_Fila = Trim(Nz(AE.Fila, "", True))
                    Else
                        ' The branch's Codice text is converted with CDbl before comparing. A
                        ' non-numeric code raises, and the Catch ends the whole method.
                        Dim rowF As DataRow = clsF.Filiali.AsEnumerable.FirstOrDefault(Function(x) CDbl(x.Field(Of String)("Codice")) = pxG.n04)
                        If rowF IsNot Nothing Then
                            Filiale_Csap = Nz(rowF.Item("Csap"), "", True)
                            Filiale_Main = Trim(Nz(rowF.Item("Main"), "", True))
                            If Len(Filiale_Main) > 2 Then
                                Filiale_Main = Trim(Mid(Filiale_Main, 1, Len(Filiale_Main) - 2))
                            End If
                            Filiale_Cod = Filiale_Main
                            Filiale_Fila = Trim(Nz(rowF.Item("Fila"), "", True))
                        End If
                    End If

                    ' Produces the month, a slash and the year from the six-character period. For
                    ' example, "yyyymm" becomes "mm/yyyy", which is used as the Peda of every INPS
                    ' row.
                    Peri_Pnup = String.Concat(Parametri.Periodo.Substring(4, 2), "/", Parametri.Periodo.Substring(0, 4))

                    ' Debit and credit are each rounded to whole units before subtracting. For
                    ' example, debit 1250.6 and credit 300.2 give 1251 − 300 = 951 as a DM10
                    ' debit. A negative net becomes a credit of its absolute value, and 0 produces
                    ' no row.
                    Dim ImportoParz As Double = Arrotonda(Nz(pxG.Debito, 0, True), 0) - Arrotonda(Nz(pxG.Credito, 0, True), 0)
                    Dim Riga_F24 As F24Dati = Nothing
                    If ImportoParz > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Abs(ImportoParz), 0, 0, 0, 0, False, False, True, Filiale_Csap, "DM10", Filiale_Cod, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                                }
                    ElseIf ImportoParz < 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, 0, Math.Abs(ImportoParz), 0, 0, 0, False, False, True, Filiale_Csap, "DM10", Filiale_Cod, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                                }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)

                    Riga_F24 = Nothing

                    ' The N11 total becomes a "CXX" row with the branch's Fila in place of Main. A
                    ' positive sum gives a debit, a negative sum gives a credit, and both are
                    ' rounded to whole units.
                    If Nz(pxG.CCC604, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Arrotonda(Math.Abs(CDbl(pxG.CCC604)), 0), 0, 0, 0, 0, False, False, True, Filiale_Csap, "CXX", Filiale_Fila, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                            }
                    ElseIf Nz(pxG.CCC604, 0, True) < 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, 0, Arrotonda(Math.Abs(CDbl(pxG.CCC604)), 0), 0, 0, 0, False, False, True, Filiale_Csap, "CXX", Filiale_Fila, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    ' The N12 total follows the same rule but with code "C10". The N13 total is
                    ' summed but not used by this loop.
                    If Nz(pxG.CCC605, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Arrotonda(Math.Abs(CDbl(pxG.CCC605)), 0), 0, 0, 0, 0, False, False, True, Filiale_Csap, "C10", Filiale_Fila, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                            }
                    ElseIf Nz(pxG.CCC605, 0, True) < 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, 0, Arrotonda(Math.Abs(CDbl(pxG.CCC605)), 0), 0, 0, 0, False, False, True, Filiale_Csap, "C10", Filiale_Fila, Peri_Pnup) With {
                                .CentriDiCosto = "-1"
                            }
                    End If
                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                Next

                ' Model 17 rows are grouped by branch number N01, and N02 to N07 are summed into
                ' v1 to v6. Unlike model 18, there is no filter on Livello1.
                Dim RigheTmp17 = (From g In dbP.WTmpStampas
                           Where g.Idutente = Parametri.IDUtente AndAlso
                           g.CodErogante = Parametri.CodErogante AndAlso
                           g.Modello = 17).AsEnumerable.GroupBy(Function(x) x.N01)

                Dim GR17 = (From g In RigheTmp17
                           Select v1 = g.Sum(Function(x) x.N02),
                                  v2 = g.Sum(Function(x) x.N03),
                                  v3 = g.Sum(Function(x) x.N04),
                                  v4 = g.Sum(Function(x) x.N05),
                                  v5 = g.Sum(Function(x) x.N06),
                                  v6 = g.Sum(Function(x) x.N07),
                                  n01 = g.Key
                           Order By n01).ToList

                For Each g In GR17
                    Dim pxG = g
                    Filiale_Main = String.Empty

                    ' For branch 0 the six codes come from fields of AE, otherwise from the branch
                    ' row. If the branch row is missing, the codes of the previous group are kept.
                    If pxG.n01 = 0 Then
                        Filiale_Csap = Nz(AE.Csap, "", True)
                        Filiale_Main = Trim(Nz(AE.Main, "", True))
                        If Len(Filiale_Main) > 2 Then
                            Filiale_Main = Trim(Mid(Filiale_Main, 1, Len(Filiale_Main) - 2))
                        End If
                        Filiale_Cod = Filiale_Main
                        CodViin(1) = Trim(Nz(AE.Vadf, "", True))
                        CodViin(2) = Trim(Nz(AE.Cods, "", True))
                        CodViin(3) = Trim(Nz(AE.S58, "", True))
                        CodViin(4) = Trim(Nz(AE.S59, "", True))
                        CodViin(5) = Trim(Nz(AE.S60, "", True))
                        CodViin(6) = Trim(Nz(AE.S61, "", True))

                    Else
                        Dim rowF As DataRow = clsF.Filiali.AsEnumerable.FirstOrDefault(Function(x) CDbl(x.Field(Of String)("Codice")) = pxG.n01)
                        If rowF IsNot Nothing Then
                            Filiale_Csap = Nz(rowF.Item("Csap"), "", True)
                            Filiale_Main = Trim(Nz(rowF.Item("Main"), "", True))
                            If Len(Filiale_Main) > 2 Then
                                Filiale_Main = Trim(Mid(Filiale_Main, 1, Len(Filiale_Main) - 2))
                            End If
                            Filiale_Cod = Filiale_Main
                            CodViin(1) = Trim(Nz(rowF.Item("Vadf"), "", True))
                            CodViin(2) = Trim(Nz(rowF.Item("Cods"), "", True))
                            CodViin(3) = Trim(Nz(rowF.Item("s58"), "", True))
                            CodViin(4) = Trim(Nz(rowF.Item("s59"), "", True))
                            CodViin(5) = Trim(Nz(rowF.Item("s60"), "", True))
                            CodViin(6) = Trim(Nz(rowF.Item("s61"), "", True))
                        End If
                    End If

                    Dim Riga_F24 As F24Dati = Nothing

                    ' When a code is "ASSP", Peal is also set to the period. Otherwise Peal is
                    ' empty.
                    CollInps(1) = String.Empty
                    If CodViin(1) = "ASSP" Then CollInps(1) = Peri_Pnup

                    ' Only positive sums produce a row, and they are written as debits rounded to
                    ' 2 decimals. Rows are added in the order v1, v3, v4, v2, v5, v6.
                    If Nz(pxG.v1, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v1.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(1), Filiale_Cod, Peri_Pnup, CollInps(1)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    CollInps(3) = String.Empty
                    If CodViin(3) = "ASSP" Then CollInps(3) = Peri_Pnup

                    If Nz(pxG.v3, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v3.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(3), Filiale_Cod, Peri_Pnup, CollInps(3)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    CollInps(4) = String.Empty
                    If CodViin(4) = "ASSP" Then CollInps(4) = Peri_Pnup

                    If Nz(pxG.v4, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v4.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(4), Filiale_Cod, Peri_Pnup, CollInps(4)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    CollInps(2) = String.Empty
                    If CodViin(2) = "ASSP" Then CollInps(2) = Peri_Pnup

                    If Nz(pxG.v2, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v2.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(2), Filiale_Cod, Peri_Pnup, CollInps(2)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    CollInps(5) = String.Empty
                    If CodViin(5) = "ASSP" Then CollInps(5) = Peri_Pnup

                    If Nz(pxG.v5, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v5.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(5), Filiale_Cod, Peri_Pnup, CollInps(5)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                    Riga_F24 = Nothing

                    CollInps(6) = String.Empty
                    If CodViin(6) = "ASSP" Then CollInps(6) = Peri_Pnup

                    If Nz(pxG.v6, 0, True) > 0 Then
                        Riga_F24 = New F24Dati(Variabili.F24Sezione.INPS, String.Empty, String.Empty, String.Empty, String.Empty, 0, Math.Round(pxG.v6.Value, 2), 0, 0, 0, 0, False, False, True, Filiale_Csap, CodViin(6), Filiale_Cod, Peri_Pnup, CollInps(6)) With {
                                .CentriDiCosto = "-1"
                            }
                    End If

                    If Not IsNothing(Riga_F24) Then ListaTributi.Add(Riga_F24)
                Next
            End Using

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in SalvaTributiINPS of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' Lists the stored sheet headers of the entity whose Peri starts with the period. With a
    ''' selection string, only headers whose CentriDiCosto equals it exactly are listed.
    ''' SalvaTributiNonGestiti and CancellaDatiEsistenti use this list to decide which sheets belong
    ''' to this run.
    ''' </summary>
    Private Function CaricaListaFogli() As List(Of CFoglio)
        Dim lFogli As New List(Of CFoglio)
        Dim lF24 As List(Of FF24gen)
        Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
            If Parametri.sCentriCosto <> String.Empty Then
                lF24 = dbP.FF24gens.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo) And x.CentriDiCosto.Equals(Parametri.sCentriCosto)).ToList
            Else
                lF24 = dbP.FF24gens.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
            End If
            For Each R In lF24
                Dim Riga As New CFoglio With {
                    .Foglio = R.Peri,
                    .CentriDiCosto = R.CentriDiCosto
                }
                lFogli.Add(Riga)

            Next
        End Using
        Return lFogli
    End Function
    ''' <summary>
    ''' Deletes the detail rows of the six section tables that sit on the listed sheets, then
    ''' replaces the matched headers with a single header for sheet 01. Each detail row is removed
    ''' through its own context and SaveChanges, so deletions are committed one at a time. A failure
    ''' partway leaves the earlier ones applied.
    ''' </summary>
    Private Sub CancellaDatiEsistenti()
        Dim lZ As New List(Of CFoglio)
        ' Any exception here is passed on to the caller, which stops the import.
        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)

                lZ = CaricaListaFogli()

                Dim rerario = dbP.FF24erarios.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rerario
                    Dim pxR = R
                    ' Contains is tested on the header's Peri, so a detail row is removed when its
                    ' Peri is part of a listed sheet's Peri.
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next

                Dim rinps = dbP.FF24inps.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rinps
                    Dim pxR = R
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next
                Dim rcom = dbP.FF24comunis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rcom
                    Dim pxR = R
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next

                Dim rinail = dbP.FF24inails.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rinail
                    Dim pxR = R
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next
                Dim rentia = dbP.FF24entis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rentia
                    Dim pxR = R
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next
                Dim rregi = dbP.FF24regionis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each R In rregi
                    Dim pxR = R
                    If lZ.Any(Function(x) x.Foglio.Contains(pxR.Peri)) Then
                        Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                            dbt.Remove(pxR)
                            dbt.Entry(pxR).State = EntityState.Deleted
                            dbt.SaveChanges()
                        End Using
                    End If
                Next

                ' Elimina testate
                Dim ExistFlagIniziale As Boolean = True

                ' The first matched header, in Peri order, is copied before removal. It is
                ' re-added after the loop with sheet "01" and an empty CoEn, so one header always
                ' remains for the period when any was removed.
                Dim rf24gen As New FF24gen()
                Dim f24gen = dbP.FF24gens.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).OrderBy(Function(x) x.Peri).ToList

                If f24gen.Count Then
                    Using dbt As New APWCORRENTEContext(Parametri.ConnStringLav)
                        For Each R In f24gen
                            Dim R2Add As FF24genDTO = R.TOFF24genDTO
                            If lZ.Any(Function(x) x.Foglio.Contains(R2Add.Peri)) Then
                                If ExistFlagIniziale Then
                                    ExistFlagIniziale = False
                                    rf24gen = R2Add.ShallowCopy
                                    ' Keeps the six-character period and appends "01", giving the
                                    ' eight-character Peri of sheet 1.
                                    rf24gen.Peri = String.Concat(rf24gen.Peri.Substring(0, 6), "01")
                                    rf24gen.CoEn = String.Empty
                                End If
                                dbt.Remove(R2Add)
                                dbt.Entry(R2Add).State = EntityState.Deleted
                                dbt.SaveChanges()
                            End If
                        Next
                        If Not ExistFlagIniziale Then
                            dbt.Add(rf24gen)
                            dbt.Entry(rf24gen).State = EntityState.Added
                            dbt.SaveChanges()
                        End If
                    End Using
                End If
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reads four region values, rounds each to a whole number, and keeps it only if it is between
    ''' 1 and 40, otherwise 0. For example, 12.4 becomes 12, 0.4 becomes 0 and 41 becomes 0. Index 0
    ''' of the result is never set. If a read fails, the remaining entries stay 0 and the error is
    ''' logged.
    ''' </summary>
    Private Function InizializzaCodiciRegione(ByVal cGenDP As ClsGenDPVM) As Double()
        Dim CodReg(4) As Double
        Try
            With cGenDP
                ' Circoscrizione per il ministero delle Finanze
                CodReg(1) = .CercaElemento(474).Valore
                If Arrotonda(CodReg(1), 0) >= 1 AndAlso Arrotonda(CodReg(1), 0) <= 40 Then
                    CodReg(1) = Arrotonda(CodReg(1), 0)
                Else
                    CodReg(1) = 0
                End If
                ' Circoscrizione per le regioni
                CodReg(2) = .CercaElemento(1238).Valore
                If Arrotonda(CodReg(2), 0) >= 1 AndAlso Arrotonda(CodReg(2), 0) <= 40 Then
                    CodReg(2) = Arrotonda(CodReg(2), 0)
                Else
                    CodReg(2) = 0
                End If
                ' Circoscrizione per l'inps
                CodReg(3) = .CercaElemento(1696).Valore
                If Arrotonda(CodReg(3), 0) >= 1 AndAlso Arrotonda(CodReg(3), 0) <= 40 Then
                    CodReg(3) = Arrotonda(CodReg(3), 0)
                Else
                    CodReg(3) = 0
                End If
                ' Circoscrizione per l'inail
                CodReg(4) = .CercaElemento(1117).Valore
                If Arrotonda(CodReg(4), 0) >= 1 AndAlso Arrotonda(CodReg(4), 0) <= 40 Then
                    CodReg(4) = Arrotonda(CodReg(4), 0)
                Else
                    CodReg(4) = 0
                End If
            End With
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in InizializzaCodiciRegione of modulo F24")
        End Try

        Return CodReg
    End Function
    ''' <summary>
    ''' With a list string, it is split on commas and the pieces are kept as they are, so "1, 2"
    ''' gives "1" and " 2". Without one, it returns "0" followed by every non-zero centre of the
    ''' entity. That branch reads Parametri, so it depends on the values left by the last CreaF24
    ''' call.
    ''' </summary>
    Public Function ListaCentriCosto(Optional ByVal ElencoCC As String = "") As List(Of String)
        Dim Elenco As New List(Of String)
        Try
            Dim lstCC() As String
            If ElencoCC <> String.Empty Then
                lstCC = ElencoCC.Split({","}, StringSplitOptions.None)
                For Each RigaCC In lstCC
                    Elenco.Add(RigaCC)
                Next
            Else
                Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
                    Elenco.Add(0)
                    Dim RigheCC = dbP.ZTabCentriCostos.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And Not x.Idcent.Equals(0)).ToList()
                    For Each RigaCC In RigheCC
                        Elenco.Add(RigaCC.Idcent)
                    Next
                End Using
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in ListaCentriCosto of modulo F24")
        End Try

        Return Elenco
    End Function
    ''' <summary>
    ''' Keeps the rows of the listed sheets whose tribute code is outside the managed code lists,
    ''' for the erario, municipality and region sections. They are added to ListaTributi with
    ''' Gestito False and the sheet's cost-centre string, so they are numbered and imported again
    ''' after CancellaDatiEsistenti removes the originals.
    ''' </summary>
    Private Sub SalvaTributiNonGestiti()
        Dim lZ As New List(Of CFoglio)
        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)

                lZ = CaricaListaFogli()

                Dim R As F24Dati

                Dim rerario = dbP.FF24erarios.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).OrderBy(Function(x) x.Peri).ToList
                For Each Rz In rerario
                    Dim pxR = Rz
                    ' Matches require the row's Peri to equal a header's Peri exactly. Rows of
                    ' unlisted sheets, such as other cost-centre selections, are left out.
                    Dim RigaP As CFoglio = lZ.Find(Function(x) x.Foglio.Equals(pxR.Peri))

                    If Not IsNothing(RigaP) Then
                        If Not Variabili.CoTRErario.Any(Function(x) x.Equals(pxR.CoTr)) Then
                            R = New F24Dati(Variabili.F24Sezione.Erario, String.Empty, pxR.CoTr, pxR.Rate, pxR.Anno, pxR.Rite, pxR.ImDe, pxR.ImCr, pxR.Rest, pxR.Cred, pxR.Inte, pxR.Ravve, pxR.ErrRavv, False) With {
                                .CentriDiCosto = RigaP.CentriDiCosto
                            }
                            ListaTributi.Add(R)
                        End If
                    End If
                Next

                Dim rcom = dbP.FF24comunis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList
                For Each Rz In rcom
                    Dim pxR = Rz
                    Dim RigaP As CFoglio = lZ.Find(Function(x) x.Foglio.Equals(pxR.Peri))

                    If Not IsNothing(RigaP) Then
                        If Not Variabili.CoTRComuni.Any(Function(x) x.Equals(pxR.CoTr)) Then
                            R = New F24Dati(Variabili.F24Sezione.Comuni, pxR.Core, pxR.CoTr, pxR.Rate, pxR.Anno, pxR.Rite, pxR.ImDe, pxR.ImCr, pxR.Rest, pxR.Cred, pxR.Inte, pxR.Ravve, pxR.ErrRavv, False) With {
                                .Ravv = pxR.Ravv,
                                .Varia = pxR.Varia,
                                .Acc = pxR.Acc,
                                .Saldo = pxR.Saldo,
                                .Nimm = pxR.Nimm,
                                .CentriDiCosto = RigaP.CentriDiCosto
                            }
                            ListaTributi.Add(R)
                        End If
                    End If
                Next
                ' This query has no period filter, but the exact Peri match against the listed
                ' headers limits the kept rows to this period's sheets.
                Dim rregi = dbP.FF24regionis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).ToList
                For Each Rz In rregi
                    Dim pxR = Rz
                    Dim RigaP As CFoglio = lZ.Find(Function(x) x.Foglio.Equals(pxR.Peri))

                    If Not IsNothing(RigaP) Then
                        If Not Variabili.CoTRRegioni.Any(Function(x) x.Equals(pxR.CoTr)) Then
                            R = New F24Dati(Variabili.F24Sezione.Regioni, pxR.CoRe, pxR.CoTr, pxR.Rate, pxR.Anno, pxR.Rite, pxR.ImDe, pxR.ImCr, pxR.Rest, pxR.Cred, pxR.Inte, pxR.Ravve, pxR.ErrRavv, False) With {
                                .CentriDiCosto = RigaP.CentriDiCosto
                            }
                            ListaTributi.Add(R)
                        End If
                    End If
                Next
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in SalvaTributiNonGestiti of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 when there is no selection string or no conflict. Otherwise it returns the sheet
    ''' number, taken from characters 7 and 8 of Peri, of a header whose cost-centre string differs
    ''' from the selection. For example, selection {"1","3"} and a header "2,3" on sheet 02 gives 2.
    ''' On an exception the error is logged and the value found so far is returned.
    ''' </summary>
    Public Function VerificaCentriCosto() As Integer
        Dim iEsito As Integer = 0
        Dim Centri_di_Costo As List(Of String) = Parametri.lCentriCosto

        Try
            If Parametri.sCentriCosto = String.Empty Then Return 0
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' Headers with a null cost-centre string are skipped, and so are headers whose
                ' string equals the selection exactly, since CaricaListaFogli lists those for
                ' replacement.
                Dim listF = dbP.FF24gens.Where(Function(x) x.CodErogante = Parametri.CodErogante AndAlso
                                                            x.Peri.Substring(0, 6) = Parametri.Periodo AndAlso
                                                            x.CentriDiCosto IsNot Nothing AndAlso
                                                            x.CentriDiCosto <> Parametri.sCentriCosto).ToList
                For Each lF In listF
                    Dim CC As Object = Nz(lF.CentriDiCosto, "", True)
                    Dim listCC As New List(Of String)
                    If CC = String.Empty Then
                        listCC.Add(String.Empty)
                    Else
                        listCC = CStr(CC).Split(",").ToList
                    End If
                    ' A header with an empty string records its sheet number but the loop
                    ' continues. A later overlapping header overrides that number and ends the
                    ' loop.
                    If listCC(0) = String.Empty And listCC.Count = 1 Then
                        iEsito = CInt(lF.Peri.Substring(6, 2))
                    Else
                        ' The overlap is an exact string intersection of the selected codes with
                        ' the comma-split header codes. Spaces around commas therefore prevent a
                        ' match.
                        If Centri_di_Costo.Intersect(listCC).Any Then
                            iEsito = CInt(lF.Peri.Substring(6, 2))
                            Exit For
                        End If
                    End If
                Next
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in VerificaCentriCosto of modulo F24")
        End Try
        Return iEsito
    End Function
    ''' <summary>
    ''' Numbers the rows of each section separately, restarting at sheet 1, row 1. The rows per
    ''' sheet are Erario 6, INPS 4, Regioni 4, Comuni 4, INAIL 3 and AltriEnti 2. For example, seven
    ''' Erario rows become rows 1 to 6 of sheet 1 and row 1 of sheet 2.
    ''' </summary>
    Private Sub NumeraFogliF24()
        Dim MaxRighePerFoglio As Integer
        Dim Foglio As Integer = 0
        Dim Riga As Integer = 0
        Try

            Dim lists = ListaTributi.GroupBy(Function(x) x.Sezione).ToList

            For Each r In lists
                Foglio = 1
                Riga = 0
                Select Case r.Key
                    Case Variabili.F24Sezione.Erario
                        MaxRighePerFoglio = 6
                    Case Variabili.F24Sezione.INPS
                        MaxRighePerFoglio = 4
                    Case Variabili.F24Sezione.Regioni
                        MaxRighePerFoglio = 4
                    Case Variabili.F24Sezione.Comuni
                        MaxRighePerFoglio = 4
                    Case Variabili.F24Sezione.INAIL
                        MaxRighePerFoglio = 3
                    Case Variabili.F24Sezione.AltriEnti
                        MaxRighePerFoglio = 2
                End Select

                ' Sorting by credit amount, largest first, puts credit rows on the earliest rows
                ' and sheets. The region code and then the tribute code give a stable order among
                ' equal amounts.
                For Each Tributo In r.OrderByDescending(Function(x) x.ImCr).ThenBy(Function(x) x.CoRe).ThenBy(Function(x) x.CoTr)
                    If Riga < MaxRighePerFoglio Then
                        Riga += 1
                    Else
                        Foglio += 1
                        Riga = 1
                    End If

                    Tributo.Foglio = Foglio
                    Tributo.Nuri = Riga
                Next
            Next
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in NumeraFogliF24 of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' Counts rows still stored for the period after the deletion. Erario1712 covers tribute 1712,
    ''' Erario1713 covers any of 1713, 1627 or 6781, and Inail covers any INAIL row.
    ''' </summary>
    Private Sub VerificaPresenzaTributo()
        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
                m_ControlloInserimenti.Erario1712 = False
                Dim Riga1712 As Integer = dbP.FF24erarios.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                                x.Peri.Substring(0, 6).Equals(Parametri.Periodo) AndAlso
                                                x.CoTr.Equals("1712")).Count
                m_ControlloInserimenti.Erario1712 = (Riga1712 > 0)

                m_ControlloInserimenti.Erario1713 = False
                Dim Riga1713 As Integer = dbP.FF24erarios.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                                x.Peri.Substring(0, 6).Equals(Parametri.Periodo) AndAlso
                                                New List(Of String) From {"1713", "1627", "6781"}.Contains(x.CoTr)).Count
                m_ControlloInserimenti.Erario1713 = (Riga1713 > 0)

                m_ControlloInserimenti.Inail = False
                Dim RigaInail As Integer = dbP.FF24inails.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                                x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).Count
                m_ControlloInserimenti.Inail = (RigaInail > 0)
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in VerificaPresenzaTributo of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when the period has at least one stored erario row with tribute 1631. For each
    ''' sheet header it sums debits and credits of the erario rows in CoTRErarioTest and the managed
    ''' region and municipality rows of that exact sheet. It warns when the credits exceed the
    ''' debits. For example, debit 500 and credit 620.35 give −120.35, so the window reports 120.35.
    ''' </summary>
    Private Sub CalcolaRitenuteCompensi()
        Dim i As Integer = 0
        Dim Foglio As String = String.Empty
        Dim TotRite(2) As Double
        Try
            Using dbP As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim Rerar1631 As Integer = dbP.FF24erarios.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo) And x.CoTr.Equals("1631")).Count
                If Rerar1631 > 0 Then

                    Dim testate = (From t In dbP.FF24gens
                                   Where
                                        t.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                        t.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList

                    For Each testata In testate
                        Dim pxTestata = testata
                        ' Peri has eight characters, and Mid(..., 7) below
                        ' shows just the sheet number.
                        Foglio = pxTestata.Peri

                        For i = 1 To 2
                            TotRite(i) = 0
                        Next

                        ' Rows are matched by the full Peri of the header, so each sheet is
                        ' checked separately. TotRite is reset before every sheet.
                        Dim lRigheErario = (From x In dbP.FF24erarios
                                            Where
                                x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                x.Peri.Equals(Foglio) AndAlso
                                Variabili.CoTRErarioTest.Contains(x.CoTr)).ToList
                        TotRite(1) += lRigheErario.Sum(Function(x) x.ImDe)
                        TotRite(2) += lRigheErario.Sum(Function(x) x.ImCr)

                        Dim lRigheRegioni = (From x In dbP.FF24regionis
                                             Where
                                x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                                x.Peri.Equals(Foglio) AndAlso
                                Variabili.CoTRRegioni.Contains(x.CoTr)).ToList
                        TotRite(1) += lRigheRegioni.Sum(Function(x) x.ImDe)
                        TotRite(2) += lRigheRegioni.Sum(Function(x) x.ImCr)

                        Dim lRigheComuni = (From x In dbP.FF24comunis
                                            Where
                               x.CodErogante.Equals(Parametri.CodErogante) AndAlso
                               x.Peri.Equals(Foglio) AndAlso
                               Variabili.CoTRComuni.Contains(x.CoTr)).ToList
                        TotRite(1) += lRigheComuni.Sum(Function(x) x.ImDe)
                        TotRite(2) += lRigheComuni.Sum(Function(x) x.ImCr)

                        ' Rounding to 2 decimals before the test stops tiny floating-point
                        ' differences from raising the warning.
                        If Math.Round(TotRite(1) - TotRite(2), 2) < 0 Then
                            Call GestioneMessaggi.FinestraMessaggio("Ritenute IRPEF da 730 a credito compensate" & vbCrLf & "superiori alle ritenute effettuate!" & vbCrLf & vbCrLf &
                                "Foglio n." & Mid(CStr(Foglio), 7) & vbCrLf & "Importo a credito eccedente: " & Math.Round(Math.Abs(TotRite(1) - TotRite(2)), 2), MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
                        End If
                    Next
                End If
            End Using
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CalcolaRitenuteCompensi of modulo F24")
        End Try
    End Sub
    ''' <summary>
    ''' In one transaction, sets N03 to N02 × 0.9 rounded to 2 decimals and N04 to 0 for each listed
    ''' entity, then sets F12 to True on their control-status rows. For example, N02 of 1000 gives
    ''' 900. This is the flag CreaF24 checks before offering to run this method. With msg False,
    ''' neither window is shown but errors are still logged.
    ''' </summary>
    Public Sub CalcolaImpostaSostitutiva(ByVal ElencoEroganti As List(Of Integer), ConnStringLav As String, Optional ByVal msg As Boolean = True)
        Try
            Using dbP As New APWCORRENTEContext(ConnStringLav)
                Using DbT As IDbContextTransaction = dbP.Database.BeginTransaction()
                    ' Both tables are fully loaded and then filtered in memory by the list of
                    ' entities.
                    Dim lAnag2 = dbP.GAnaErogs.ToList
                    lAnag2 = lAnag2.Where(Function(x) ElencoEroganti.Contains(x.CodErogante)).ToList
                    For Each Anag2 In lAnag2
                        Anag2.N03 = Math.Round(CDbl(Nz(Anag2.N02, 0, True) * 0.9), 2)
                        Anag2.N04 = 0
                    Next
                    Dim lControlloStato = dbP.ZControlloStatos.ToList
                    lControlloStato = lControlloStato.Where(Function(x) ElencoEroganti.Contains(x.CodErogante)).ToList
                    For Each Stato In lControlloStato
                        Stato.F12 = True
                    Next
                    dbP.SaveChanges()
                    ' The commit happens only after SaveChanges succeeds. An exception before this
                    ' point leaves the transaction uncommitted, and Entity Framework Core rolls it
                    ' back when it is disposed.
                    DbT.Commit()
                    If msg Then
                        Call GestioneMessaggi.FinestraMessaggio("Operazione eseguita correttamente.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                    End If
                End Using
            End Using
        Catch ex As Exception
            If msg Then
                Call GestioneMessaggi.FinestraMessaggio("Si sono verificati degli errori!" & vbCrLf & "L'operazione non è stata eseguita.", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
            End If
            ListaErrori.Add(ex.Message & " in CalcolaImpostaSostitutiva of modulo F24")
        End Try
    End Sub
End Module
