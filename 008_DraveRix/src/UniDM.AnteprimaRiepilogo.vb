' Runs a fixed series of print routines for one Erogante, once per Livello2 group found among the
' current user's WTmpStampa rows, and then optionally calls StampaSpettacolo. The two private
' helpers work as a pair through the module field mGenDP. VerificaStatoPercipiente sets mGenDP for
' one record. TotalizzaPercipiente then sums stored values over other CodDipendente entries of the
' same CodErogante and fiscal code whose element 1026 matches mGenDP.
Imports Microsoft.EntityFrameworkCore
Imports DraveRix.Frmwork
Imports SyriVio.Models
Imports EvmeLin.Models
Imports BrisaLia.Models
Imports BrisaLia
Imports MiriMex
Imports MiriMex.Models
Imports APWEntityARCH
Imports APWEntityARCH.Models
Imports C1.Win.FlexGrid
Imports System.Drawing.Printing
Imports FeniceUCCore
Partial Public Module UniDM
#Region "DICHIARAZIONI generiche "
    ''' <summary>
    ''' Returns False only when Flst is explicitly false, since a null Flst counts as true.
    ''' Otherwise it also sets mGenDP, which TotalizzaPercipiente compares against. If building it
    ''' throws, the exception is passed on to the caller.
    ''' </summary>
    Private Function VerificaStatoPercipiente(AP As QUARETROEntity.Models.ZAnaDp) As Boolean
        Dim aReturn As Boolean = True
        Try
            If Nz(AP.Flst, True, True) Then
                mGenDP = New ClsGenDPVM(AP.CodErogante, AP.CodDipendente, OpRDB.Lavoro, Parametri.ConnStringLav)
            Else
                aReturn = False
            End If
        Catch ex As Exception
            Throw
        End Try
        Return aReturn
    End Function
    ''' <summary>
    ''' Needs mGenDP from an earlier VerificaStatoPercipiente call that returned True. After a False
    ''' return, mGenDP still holds the earlier record. If mGenDP was never set, the comparison below
    ''' fails. The result is the sum of ValoreDp for element DP over every matching CodDipendente.
    ''' </summary>
    Private Function TotalizzaPercipiente(CodErogante As Integer, CodFisc As String, DP As Integer) As Double
        Dim aReturn As Double = 0
        Try
            Dim lElenco As New List(Of Integer)
            Dim lctrlUc As ClsGenDPVM
            lElenco.Clear()
            Using dbCtx As New APWCORRENTEContext(Parametri.ConnStringLav)
                '    Sintarr  = 7 Percipienti senza dp  per l'Erogante = 1026
                Dim lEleN As List(Of VwEstraiPercipientiMultipli) = (From x In dbCtx.VwEstraiPercipientiMultiplis
                                                                     Where x.CodErogante = CodErogante And x.Cofi = CodFisc).ToList
                For Each x As VwEstraiPercipientiMultipli In lEleN
                    ' Each candidate gets its own ClsGenDPVM loaded with only element 1026, so
                    ' only that element is compared against mGenDP.
                    lctrlUc = New ClsGenDPVM(x.CodErogante, x.CodDipendente, OpRDB.Lavoro, (New Integer() {1026}).ToList, Parametri.ConnStringLav)
                    If lctrlUc.CercaElemento(1026).Valore = mGenDP.CercaElemento(1026).Valore Then
                        lElenco.Add(x.CodDipendente)
                    End If
                Next
                ' When no CodDipendente matched, Exit Function returns the Double default of 0.
                If Not lElenco.Any Then Exit Function
                ' The query is deferred and runs once per CodDipendente in the loop below, so it
                ' must stay inside the Using block that owns dbCtx.
                Dim lEleNum As IQueryable(Of QUARETROEntity.Models.ZNumDpEla) = From x In dbCtx.ZNumDpElas
                                                          Where x.CodErogante = CodErogante And x.CodDp = DP
                For Each iElem As Integer In lElenco
                    Dim lDpPe As Double = 0
                    Try
                        ' First throws when a CodDipendente has no row for DP, and the empty Catch
                        ' then adds 0. For example, if matches 10 and 11 have ValoreDp 120.5 and
                        ' no row, the total is 120.5.
                        lDpPe = (From x In lEleNum
                                 Where x.CodDipendente = iElem).First.ValoreDp
                    Catch ex As Exception
                    End Try
                    aReturn += lDpPe
                Next
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return aReturn
    End Function
    Public Sub StampaAnteprimaRiepilogo(Erogante As TErogPerc, Numeratori As List(Of clsNumeratoriENPALS))
        Try
            '
            'Verifichiamo se stampare Comunicazione salaincisione che il modello deve leggere a 2 passate nella tabella tmpcomp
            Dim lIncisione As Boolean = StampaSalaIncisione(Erogante.CodErogante)
            '
            '    b.	Totalizzazione per profilo (DM_P, linguetta separata)
            '
            Using dbCtx As New APWGENContext(Parametri.ConnStringGen)
                ' Only rows for this user, model 18 and this Erogante, with Livello1 "0" and
                ' Livello3 "1" or "2", drive the printing.
                Dim lTmpS As List(Of WTmpStampa) = (From x In dbCtx.WTmpStampas
                                                    Where x.Idutente = Parametri.IDUtente _
                                                    And x.Modello = 18 _
                                                    And x.CodErogante = Erogante.CodErogante _
                                                    And x.Livello1 = "0" _
                                                    And (x.Livello3 = "1" Or x.Livello3 = "2")).ToList
                If lTmpS.Any Then
                    ' There is one print pass per distinct Livello2. iTmp(0).Livello2 equals the
                    ' group key, since every row in a group shares it.
                    Dim lGrp = lTmpS.GroupBy(Function(x) x.Livello2)
                    For Each iTmp In lGrp
                        ' Every FlagStampa entry is cleared before each group, so no flag set for
                        ' the previous group carries over.
                        For i As Integer = LBound(FlagStampa) To UBound(FlagStampa)
                            FlagStampa(i) = False
                        Next
                        '
                        Call StampaDebito(Erogante.CodErogante, iTmp(0).Livello2)                      ' Num. 45   Modello unico già scrive nelle due pagine
                        Call StampaCredito(Erogante.CodErogante, iTmp(0).Livello2)
                        '
                        Call StampaCIG(Erogante.CodErogante, iTmp(0).Livello2)
                        Call StampaStatistiche(Erogante.CodErogante, iTmp(0).Livello2)
                        '
                        ' Stampa Altri modelli di versamenti
                        '
                        Call StampaAltriVersamenti(Erogante.CodErogante, iTmp(0).Livello2)
                        '
                        Call StampaIntestazione(Erogante.CodErogante, iTmp(0).Livello2, lIncisione)    ' Num. 44
                    Next
                End If
            End Using
            ' This runs even when no staging rows were found and no group was printed.
            If Parametri.IncludiDMU Then
                StampaSpettacolo(Erogante.CodErogante, Numeratori)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Module
