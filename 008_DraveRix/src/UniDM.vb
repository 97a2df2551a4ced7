' GeneraUniDM copies its arguments into the module-level Parametri, then SplittaErogPerc pairs
' each payer code with its recipient codes, and CreaUniDM runs on that result. SplittaErogPerc and
' CaricaListaPercipienti read their inputs only from Parametri, so Parametri must be filled before
' either is called. CaricaListaPercipienti reads recipient codes from the ZAnaDps table through
' the connection string in ConnStringLav.
Imports C1.Win.FlexGrid
Imports SyriVio
Imports SyriVio.Models
Imports MiriMex
Imports Microsoft.EntityFrameworkCore
Imports EvmeLin
Imports BrisaLia
Imports FeniceUCCore
Imports APWEntityARCH

Partial Public Module UniDM
    Private DPOrdinamento As Integer
    Private mGenDP As ClsGenDPVM
    Public FlagStampa(5) As Boolean
    Private ElencoErog_perc As New List(Of Variabili.TErogPerc)
    Private AE As New List(Of GAnaErog)
    Private AM As New List(Of ZAusMeseTab)
    Private AP As New List(Of ZAnaDp)
    Private Periodo As String
    Private GlobDebito As Double
    Private GlobCredito As Double
    Private Parametri As SParametri

    ''' <summary>
    ''' Creazione delle tabelle MBaseDM e UniDM
    ''' </summary>
    Public Function GeneraUniDM(ByVal ElencoErog As List(Of Integer), ByVal ElencoPerc As List(Of Integer), ByVal ConnStringLav As String,
                                ByVal ConnStringGen As String, ByVal IDUtente As Integer,
                                ByVal IncludiDMU As Boolean, Optional ByVal APPEsterna As Boolean = False) As Integer
        Dim Msg As String = String.Empty
        Try
            With Parametri
                .ElencoErog = ElencoErog
                .ElencoPerc = ElencoPerc
                .ConnStringLav = ConnStringLav
                .ConnStringGen = ConnStringGen
                .IDUtente = IDUtente
                .IncludiDMU = IncludiDMU
                .APPEsterna = APPEsterna
            End With

            ' This runs after the With block because SplittaErogPerc reads ElencoErog and
            ' ElencoPerc from Parametri.
            ElencoErog_perc = SplittaErogPerc()
            CreaUniDM()

        Catch ex As Exception
            ' An exception thrown while building the lists or inside CreaUniDM is reported to the
            ' caller as 412.
            Return 412
        End Try

    End Function

    Private Function SplittaErogPerc(Optional ByVal chiusura As Boolean = False) As List(Of Variabili.TErogPerc)
        Dim ElencoErog_perc1 As New List(Of Variabili.TErogPerc)
        Dim Erog_perc As New Variabili.TErogPerc With {.ListaPercipienti = New List(Of Integer)}

        Try

            For Each A As Integer In Parametri.ElencoErog
                Erog_perc = New Variabili.TErogPerc With {.ListaPercipienti = New List(Of Integer)}

                ' With several payers, the caller's ElencoPerc is ignored. For example, ElencoErog
                ' {3, 7} gives two entries, each with the flagged recipients loaded for that
                ' payer, while {3} gives one entry holding ElencoPerc.
                If Parametri.ElencoErog.Count > 1 Then
                    Erog_perc.ListaPercipienti = CaricaListaPercipienti(A, True)

                Else
                    Erog_perc.ListaPercipienti = Parametri.ElencoPerc
                End If
                Erog_perc.CodErogante = A
                ElencoErog_perc1.Add(Erog_perc)

                Erog_perc = New Variabili.TErogPerc
            Next

        Catch ex As Exception

        End Try
        ' If an exception occurs, the entries added before it are still returned.
        Return ElencoErog_perc1
    End Function

    Private Function CaricaListaPercipienti(ByVal Erogante As Integer, Optional ByVal SoloElaborati As Boolean = False) As List(Of Integer)
        Dim ListaPerc As New List(Of Integer)
        Dim Dipendenti As List(Of ZAnaDp)

        Try
            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                If SoloElaborati Then
                    ' With SoloElaborati, only rows whose Flst is True are kept.
                    Dipendenti = db.ZAnaDps.Where(Function(x) x.CodErogante.Equals(Erogante) And x.Flst.Equals(True)).ToList
                Else
                    Dipendenti = db.ZAnaDps.Where(Function(x) x.CodErogante.Equals(Erogante)).ToList
                End If

                If Dipendenti.Any Then
                    For Each D As ZAnaDp In Dipendenti
                        ListaPerc.Add(D.CodDipendente)
                    Next
                End If
            End Using

        Catch ex As Exception

        End Try
        ' The list is empty when no rows match or when the query fails.
        Return ListaPerc
    End Function

End Module
