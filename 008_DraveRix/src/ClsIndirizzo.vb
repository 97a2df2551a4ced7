' Finds an employee's address in force on a reference date and adds municipality, province and
' region details to it. DataRiferimento turns the first pay-period row stored for a CodErogante
' into a date string. EstraiIndirizzo maps an E_TipoIndirizzo onto a lookup date built from that
' string, finds the address in the working database, then looks up its province and municipality
' in the general database. Each method catches its own exceptions, shows them in a message window
' and still returns a value.
Imports System.Globalization

Public Class ClsIndirizzo


    ''' <summary>
    ''' This is the result of EstraiIndirizzo. Indirizzo is Nothing when no address is active on the
    ''' lookup date, and the other fields keep their empty or zero defaults unless the lookups that
    ''' follow succeed.
    ''' </summary>
    Public Class CIndirizzo
        Public Indirizzo As SyriVio.Models.ZAnaIndirizzi
        Public Cmre As String = String.Empty
        Public Pvre As String = String.Empty
        Public Coco As String = String.Empty
        Public CAP As String = String.Empty
        Public RegioneCod As Integer = 0
        Public RegioneDescr As String = String.Empty
    End Class


    Public Enum E_TipoIndirizzo
        Nessuno = 0
        AC0101 = 1
        Attuale = 2
        AP0101 = 3
        AP3112 = 4
        AS0101 = 5
        AC3112 = 6
        ' The residence address in force today (020's XML exports).
        Residenza = 7
    End Enum
    ''' <summary>
    ''' restituisce la data di riferimento secondo il tipo passato (AC3112,AC0101 ecc...)
    ''' </summary>
    ''' <param name="CodErogante"></param>
    ''' <param name="ConnStringLav"></param>
    ''' <param name="Tipo"></param>
    ''' <returns></returns>
    Public Shared Function DataRiferimento(CodErogante As Integer, ConnStringLav As String, Optional Tipo As E_TipoIndirizzo = E_TipoIndirizzo.Nessuno) As String

        Dim DataPag As String = String.Empty
        ' This fallback is today's date converted to a string under the current culture. It is
        ' returned when no row exists or an error occurs.
        Dim Ris As String = (Today)
        Try
            Using dbCorrente As New SyriVio.APWCORRENTEContext(ConnStringLav)
                Dim lista = dbCorrente.ZAusMeseTabs.Where(Function(x) x.CodErogante = CodErogante).ToList()

                If lista.Count <> 0 Then
                    ' Only the first row is used. Dat2 is read as dd/MM/yyyy: the month comes from
                    ' characters 4-5 and the year from the last four.
                    DataPag = (lista(0).Dat2)
                End If
            End Using

            If DataPag <> String.Empty Then
                Select Case Tipo
                    Case E_TipoIndirizzo.AC3112
                        ' AC3112 builds the last day of that month, with FineMese supplying the
                        ' day.
                        Ris = APWUtility.Utilità.FineMese(CInt(Mid(DataPag, 4, 2)), CInt(Right(DataPag, 4))) & "/" & Mid(DataPag, 4, 2) & "/" & Right(DataPag, 4)
                    Case Else
                        ' Every other type, Nessuno included, gets day 01 of the same month and
                        ' year.
                        Ris = "01/" & Mid(DataPag, 4, 2) & "/" & Right(DataPag, 4)
                End Select
            End If
        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.FinestraMessaggio(ex.Message & " in DataRiferimento of classe clsIndirizzo")
        End Try
        Return Ris
    End Function

    ''' <summary>
    ''' Funzione che estrae l'indirizzo in vigore alla data (se data non passata usa data odierna)
    ''' </summary>
    ''' <param name="CodErogante"></param>
    ''' <param name="CodDipendente"></param>
    ''' <param name="Tipo"></param>
    ''' <param name="ConnStringLav"></param>
    ''' <param name="ConnStringGen"></param>
    ''' <param name="D"></param>
    ''' <returns></returns>
    Public Function EstraiIndirizzo(CodErogante As Integer, CodDipendente As Integer, Tipo As E_TipoIndirizzo, ConnStringLav As String, ConnStringGen As String, Optional D As Date = #12:00:00 AM#) As CIndirizzo
        Dim lCodErogante As Integer = CodErogante
        Dim lCodDipendente As Integer = CodDipendente
        Dim Ris As New CIndirizzo

        Dim DD As Date = Today
        Try
            Select Case Tipo
                Case E_TipoIndirizzo.Nessuno
                    ' D defaults to #12:00:00 AM#, which equals Nothing for a Date, so leaving it
                    ' out looks up today's address.
                    If D = Nothing Then
                        DD = Today
                    Else
                        DD = D
                    End If

                Case Else
                    ' The returned string is converted implicitly to Date under the current
                    ' culture.
                    D = (ClsIndirizzo.DataRiferimento(lCodErogante, ConnStringLav, Tipo))

                    ' Subtraction binds before &. For a reference year Y, AP0101 and AP3112 use 1
                    ' January and 31 December of Y-1, and AS0101 uses 1 January of Y+1. Residenza
                    ' has no case here, so DD stays today.
                    Select Case Tipo
                        Case E_TipoIndirizzo.AC0101
                            DD = CDate("01/01/" & Year(D))
                        Case E_TipoIndirizzo.Attuale, E_TipoIndirizzo.AC3112
                            DD = D
                        Case E_TipoIndirizzo.AP0101
                            DD = CDate("01/01/" & Year(D) - 1)
                        Case E_TipoIndirizzo.AP3112
                            DD = CDate("31/12/" & Year(D) - 1)
                        Case E_TipoIndirizzo.AS0101
                            DD = CDate("01/01/" & Year(D) + 1)
                    End Select
            End Select

            ' Only the date part of DD is used; any time of day is dropped.
            Dim dd2 As DateOnly = DateOnly.FromDateTime(DD)

            Using dbCorrente As New SyriVio.APWCORRENTEContext(ConnStringLav)
                ' Both bounds are inclusive, and an empty DataFine means the address is still
                ' open. No ordering is applied, so if several rows qualify, this code does not fix
                ' which one is returned.
                Ris.Indirizzo = dbCorrente.ZAnaIndirizzis.FirstOrDefault(Function(x) x.CodErogante = lCodErogante AndAlso x.CodDipendente = lCodDipendente AndAlso x.DataInizio <= dd2 AndAlso (x.DataFine Is Nothing OrElse x.DataFine >= dd2))
                If IsNothing(Ris.Indirizzo) = False Then
                    Dim Reg As New EvmeLin.Models.CoProvincie
                    Dim Coc As New EvmeLin.Models.CoAnagrafica
                    Using dbCoc As New EvmeLin.APWGENContext(ConnStringGen)
                        ' The province is matched on the address's own Pvre to fill the region
                        ' fields.
                        Reg = dbCoc.CoProvincies.FirstOrDefault(Function(x) x.Pr.Equals(Ris.Indirizzo.Pvre))
                        If IsNothing(Reg) = False Then
                            Ris.RegioneCod = APWUtility.Utilità.Nz(Reg.Idreg, String.Empty)
                            Ris.RegioneDescr = APWUtility.Utilità.Nz(Reg.Regione, String.Empty)
                        End If


                        ' The municipality match on Coco sets Cmre, Pvre, Coco and CAP. If no
                        ' match is found, these fields stay empty even though Indirizzo is set.
                        Coc = dbCoc.CoAnagraficas.FirstOrDefault(Function(x) x.Codice.Equals(Ris.Indirizzo.Coco))
                        If IsNothing(Coc) = False Then
                            Ris.Cmre = APWUtility.Utilità.Nz(Coc.Comune, String.Empty)
                            Ris.Pvre = APWUtility.Utilità.Nz(Coc.Provincia, String.Empty)
                            Ris.Coco = APWUtility.Utilità.Nz(Coc.Codice, String.Empty)
                            Ris.CAP = APWUtility.Utilità.Nz(Coc.Cap, String.Empty)
                        End If
                    End Using
                End If
            End Using

        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.FinestraMessaggio(ex.Message & " in EstraiIndirizzo of classe clsIndirizzo")
        End Try
        Return Ris
    End Function

    ''' <summary>
    ''' Funzione che restituisce se esiste almeno un indirizzo nel periodo richiesto
    ''' </summary>
    ''' <param name="CodErogante"></param>
    ''' <param name="CodDipendente"></param>
    ''' <param name="ConnStringLav"></param>
    ''' <returns></returns>
    Public Function PresenzaIndirizzi(CodErogante As Integer, CodDipendente As Integer, ConnStringLav As String) As Boolean
        Dim lCodErogante As Integer = CodErogante
        Dim lCodDipendente As Integer = CodDipendente

        PresenzaIndirizzi = False
        Try
            Using dbCorrente As New SyriVio.APWCORRENTEContext(ConnStringLav)
                ' Every row for the pair counts, whatever its DataInizio or DataFine. The result
                ' stays False if the query throws.
                PresenzaIndirizzi = dbCorrente.ZAnaIndirizzis.Where(Function(x) x.CodErogante.Equals(lCodErogante) And x.CodDipendente.Equals(lCodDipendente)).Count > 0
            End Using

        Catch ex As Exception
            FeniceUCCore.GestioneMessaggi.FinestraMessaggio(ex.Message & " in PresenzaIndirizzi of classe clsIndirizzo")
        End Try
        Return PresenzaIndirizzi
    End Function

End Class
