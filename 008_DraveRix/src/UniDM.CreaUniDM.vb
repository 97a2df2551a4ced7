' Generates UniEMENS records for every erogante in ElencoErog_perc and, within each, every listed
' percipiente, driving a two-level progress form. For each erogante that exists and has Stdm
' enabled, it reads the period and the sort element from the current database, then handles each
' valid percipiente in turn. Per percipiente it looks up two qualification descriptions in the
' general database, writes one temporary print record, and sends each matching movement to a
' Trascodifica routine chosen by its OrigineDp. It then runs the adjustment calculations and may
' update the ENPALS totals. Each erogante ends with a summary preview, and problems are logged
' through StampaErr instead of being raised.
Imports SyriVio
Imports SyriVio.Models
Imports APWEntityARCH
Imports BrisaLia
Imports APWEntityExt
Imports EvmeLin
Imports MiriMex
Imports DraveRix.Variabili
Imports ClosedXML.Excel
Imports FENRegistroEventiCore
Imports FeniceUCCore
Imports FeniceUCCore.Utilità
Imports Microsoft.EntityFrameworkCore
Partial Public Module UniDM
#Region "Variables"

    'Gestione dei dati per tabelle comuni UniEMENS

    'Passaggio a UniEMENS 7.1.0



#End Region
#Region "Public subs e functions"
    Public Sub CreaUniDM()
        ' Created outside the Try so that the form can still be closed after the Catch has handled
        ' an error.
        Dim frmAvanz As New frmAvanzamento
        Try
            Dim QF As String
            Dim QD As String
            QF = String.Empty
            QD = String.Empty

            Using dbCORRENTE As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' Event codes whose earlier temporary print records are removed once, before any
                ' record is inserted in the loop below.
                Dim eventiAttesi() As Integer = {17, 18, 37, 58, 99}
                'Passaggio a UniEMENS 7.1.0
                Dim stampe As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
                stampe.Delete(eventiAttesi.ToList, 0)
                'Initialize progress bar
                frmAvanz.Init(My.Resources.Resource1.Splash, My.Resources.Resource1.LogoBRAVOLIN, ElencoErog_perc.Count, 6, 0, "Erogante", "Percipiente", Nothing, Nothing, New Font("Arial", 10, FontStyle.Bold))
                'Ciclo 1: Erogante
                For Each E In ElencoErog_perc
                    'Resolve Cannot access a disposed object error
                    'These exceptions occur after you dispose the context object and then try to access
                    'a query variable. In EF the query variable has a reference to the context object,
                    'so when it is disposed EF cannot execute the query so it throws this exception.
                    'To fix these issues you can defer executing the query until the context object is valid

                    AE = dbCORRENTE.GAnaErogs.Where(Function(x) x.CodErogante = E.CodErogante).ToList

                    ' An erogante with no matching row is logged at the final Else and skipped,
                    ' and the loop moves on to the next one.
                    If AE.Any Then
                        ' Sized as the percipient count plus one, so 3 percipienti give 4.
                        frmAvanz.Max2 = E.ListaPercipienti.Count + 1
                        frmAvanz.IncBar("P", 1, $"{E.CodErogante} - {AE(0).Rags}", "")

                        'Passaggio a UniEMENS 7.1.0
                        If Nz(AE(0).Stdm, False, True) Then
                            'Imposta il totalizzatore iniziale per erogante
                            Dim TotalizzatoriENPALS As New List(Of clsNumeratoriENPALS)
                            'sistemazione periodo di riferimento dell'ente
                            Periodo = String.Empty
                            'Passaggio a UniEMENS 7.1.0
                            AM = dbCORRENTE.ZAusMeseTabs.Where(Function(x) x.CodErogante = E.CodErogante).ToList
                            If AM.Any Then
                                ' Drops the first three characters of Dat2, so a value shaped like
                                ' dd/MM/yyyy leaves MM/yyyy. A Dat2 shorter than three characters
                                ' throws, and the outer Catch then stops the whole run.
                                Periodo = AM(0).Dat2.Substring(3)
                                ' costruisce la chiave di ordinamento
                                Dim qOrd As List(Of VwOrdinamentoElaborati)
                                ' Only the row with Nuri 6 for this erogante is used. If it is
                                ' missing, or Ndp1 is null, element 1026 becomes the sort key.
                                qOrd = dbCORRENTE.VwOrdinamentoElaboratis.Where(Function(x) x.CodErogante = E.CodErogante And x.Nuri = 6).ToList
                                If qOrd.Any Then
                                    DPOrdinamento = Nz(qOrd(0).Ndp1, 1026, True)
                                Else
                                    DPOrdinamento = 1026
                                End If
                                'Resolve Cannot access a disposed object error
                                Using dbGEN = New APWGENContext(Parametri.ConnStringGen)
                                    'Ciclo 2: Percipiente
                                    For Each P In E.ListaPercipienti
                                        ' And is used here instead of AndAlso, which works because
                                        ' the lambda is translated into the query sent to the
                                        ' database.
                                        AP = dbCORRENTE.ZAnaDps.Where(Function(x) x.CodErogante.Equals(E.CodErogante) And x.CodDipendente.Equals(P)).ToList
                                        If AP.Any Then
                                            frmAvanz.IncBar("S", 1, "", $"{AP(0).CodDipendente}  {AP(0).Cogd} {AP(0).Nomd}")
                                            ' A percipiente that fails this check is skipped
                                            ' without any log entry, unlike one that is not found.
                                            If VerificaStatoPercipiente(AP(0)) Then
                                                ' QF and QD are reset for each percipiente, so a
                                                ' description that is missing never carries over
                                                ' from the previous one.
                                                QF = String.Empty
                                                QD = String.Empty
                                                Dim qQ1 As List(Of MQualifica1)
                                                ' Element 160 is the lookup code for the first
                                                ' description, and element 149 below is the code for
                                                ' the second.
                                                qQ1 = dbGEN.MQualifica1s.Where(Function(x) x.Codice.Equals(mGenDP.CercaElemento(160).Valore)).ToList
                                                If qQ1.Any Then
                                                    QF = Nz(qQ1(0).DescBreve, "", True)
                                                End If
                                                Dim qQ2 As List(Of MQualifica2)
                                                qQ2 = dbGEN.MQualifica2s.Where(Function(x) x.Codice.Equals(mGenDP.CercaElemento(149).Valore)).ToList
                                                If qQ2.Any Then
                                                    QD = Nz(qQ2(0).DescBreve, "", True)
                                                End If
                                                With mGenDP
                                                    ' Left cuts the descriptions to 50 and 40
                                                    ' characters. When both are missing, Operatore
                                                    ' becomes just " - ".
                                                    Dim Operatore As String = Left(QF, 50) & " - " & Left(QD, 40)
                                                    Dim Sottotipo_Op As String = String.Empty
                                                    ' The suffix and Sottotipo_Op are set only when all
                                                    ' four element conditions hold. Since And does not
                                                    ' short-circuit, all four CercaElemento calls are
                                                    ' always evaluated.
                                                    If .CercaElemento(160).Valore = "2" And .CercaElemento(149).Valore = "F" And .CercaElemento(152).Valore = "D" And .CercaElemento(1023).Valore = 10 Then Operatore = Left(QF, 50) & " - " & Left(QD, 40) & " (NO DS)" : Sottotipo_Op = .CercaElemento(1023).Valore
                                                    ' The "00000" format pads a numeric sort value to
                                                    ' five digits, for example 42 becomes "00042".
                                                    Dim Vals As List(Of String) = (New String() {"0", Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}).ToList
                                                    Dim ValStr As List(Of String) = (New String() {String.Empty, Operatore, .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore, Sottotipo_Op}).ToList
                                                    ' Three zero placeholders come first, then whatever
                                                    ' InserisciDPRicorrenti appends, then five more
                                                    ' values. The list is positional, so changing this
                                                    ' order shifts every later column.
                                                    Dim ValDou As List(Of Double) = (New Double() {0, 0, 0}).ToList
                                                    InserisciDPRicorrenti(ValDou)
                                                    ValDou.Add(.CercaElemento(1499).Valore)
                                                    ' Rounded to two decimals before storing, for
                                                    ' example 12.3456 becomes 12.35.
                                                    ValDou.Add(Math.Round(CDbl(.CercaElemento(1500).Valore), 2))
                                                    ValDou.Add(.CercaElemento(604).Valore)
                                                    ValDou.Add(.CercaElemento(605).Valore)
                                                    ValDou.Add(.CercaElemento(833).Valore)
                                                    ' One record is written per valid percipiente, and
                                                    ' the movement routines below run only after it
                                                    ' exists.
                                                    stampe.InserisciRecord(E.CodErogante, P, TStampeTemporanee.Emens, 0, Vals, ValStr, ValDou, (New Boolean() {False}).ToList)

                                                    'Cerco se ci sono movimentazioni per il percipiente
                                                    Dim QMov As IQueryable(Of MUniemen)
                                                    ' The filter does not depend on the percipiente, so
                                                    ' the same movement set is queried again for each
                                                    ' one. The For Each runs the query against dbGEN
                                                    ' while that context is still open.
                                                    QMov = dbGEN.MUniemens.Where(Function(x) (x.OrigineDp >= 200 Or x.Codifica <> String.Empty) And x.Livello < 600)
                                                    For Each mov As MUniemen In QMov
                                                        If VerificaValiditaPeriodo(mov.Inizio, mov.Fine) Then
                                                            ' A null OrigineDp becomes 0 and goes to the first
                                                            ' branch. Because of the filter, values below 200
                                                            ' arrive here only when Codifica is not empty.
                                                            ' Values 100 to 199, 700 to 1499 and 1700 and above
                                                            ' do nothing, so for example 450 goes to
                                                            ' Trascodifica300400.
                                                            Select Case Nz(mov.OrigineDp, 0, True)
                                                                Case Is < 100
                                                                    Trascodifica100(mov, E.CodErogante, P)
                                                                Case 105 To 199
                                                                Case 200 To 299
                                                                    ' This branch receives no movement, so it runs once
                                                                    ' for every matching movement in the 200 to 299
                                                                    ' range.
                                                                    TrascodificaCIG(E.CodErogante, P)
                                                                Case 300 To 499
                                                                    Trascodifica300400(mov, E.CodErogante, P)
                                                                Case 500 To 699
                                                                    Trascodifica500600(mov, E.CodErogante, P)
                                                                Case 1500 To 1699
                                                                    Trascodifica15001600(mov, E.CodErogante, P)
                                                            End Select
                                                        End If
                                                    Next
                                                    ' Runs after all movements for the percipiente are
                                                    ' processed, but it is passed only the erogante
                                                    ' code.
                                                    InserisciGestioneCADIPROF(E.CodErogante)
                                                    CalcolaConguagliCIG(E.CodErogante, P)
                                                    CalcolaInfoAggCausaliContrib(E.CodErogante, P)
                                                    CalcolaANFArretrati(E.CodErogante, P)
                                                    ' AndAlso means the entertainment-worker check is
                                                    ' called only when IncludiDMU is on.
                                                    If Parametri.IncludiDMU AndAlso VerificaStatoPercipienteSpett(AP(0)) Then
                                                        IncrementaTotalizzatoriENPALS(TotalizzatoriENPALS)
                                                    End If
                                                End With
                                            End If
                                        Else
                                            ' A listed percipiente with no registry row is logged,
                                            ' and processing continues with the next one.
                                            StampaErr(0, "Percipiente " & P & " non trovato per l'erogante " & E.CodErogante, "CreaUniDM", "")
                                        End If
                                    Next
                                End Using
                            Else
                                StampaErr(0, "Ausiliaria mese non trovata per l'erogante " & E.CodErogante, "CreaUniDM", "")
                            End If
                            'Resolve Cannot access a disposed object error
                            StampaAnteprimaRiepilogo(E, TotalizzatoriENPALS)
                        Else
                            StampaErr(0, "Erogante " & E.CodErogante & " non abilitato alla generazione UniEMENS", "CreaUniDM", "")
                        End If
                    Else
                        StampaErr(0, "Erogante " & E.CodErogante & " non trovato", "CreaUniDM", "")
                    End If
                Next
            End Using

        Catch ex As Exception
            ' Any exception ends processing of all remaining eroganti, and only its message is
            ' logged.
            StampaErr(0, ex.Message, "CreaUniDM", "")
        End Try
        ' Always reached, because the Catch does not rethrow.
        frmAvanz.Close()
        frmAvanz = Nothing
    End Sub
#End Region
End Module
