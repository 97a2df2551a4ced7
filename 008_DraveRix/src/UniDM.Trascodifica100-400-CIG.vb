' Turns payroll data items, read by code from mGenDP, into transcoded rows and stores them as
' temporary print records of kind 18. Trascodifica300400 maps an item through the M300 or M400
' table chosen by the record's origin range. Trascodifica100 handles a few items through the M100
' table. TrascodificaCIG writes one row per matching CIG entry of the payer. Each routine builds
' key, text and amount lists, passes the amounts through InserisciDPRicorrenti and then calls
' InserisciRecord, and discards any exception it meets.
Imports QUARETROEntity
Imports EvmeLin
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore
Imports C1.Excel
Imports QUARETROEntity.Models
Imports EvmeLin.Models
Imports RenvoLin
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Partial Public Module UniDM

#Region "TRASCODIFICA"
    Private Sub Trascodifica300400(r As MUniemen, CodErogante As Integer, CodPercipiente As Integer)
        Dim CodDP As Object
        Dim Cod As String = String.Empty
        Dim Desc As String = String.Empty
        Dim StampeTemporanee As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Dim IdDP As Integer = 0
        Try
            ' Items up to 250 are trimmed. Items from 251 to 300 are also trimmed, and a zero-date
            ' string is cleared. Higher items keep the raw value.
            If Val(r.Dp) <= 250 Then
                CodDP = Trim(mGenDP.CercaElemento(Val(r.Dp)).Valore)
            ElseIf Val(r.Dp) <= 300 Then
                CodDP = Trim(mGenDP.CercaElemento(Val(r.Dp)).Valore)
                If CodDP = "00/00/0000" Then CodDP = String.Empty
            Else
                CodDP = mGenDP.CercaElemento(Val(r.Dp)).Valore
            End If
            ' Only a numeric value becomes the lookup Id; otherwise IdDP stays 0.
            If IsNumeric(CodDP) Then
                IdDP = CodDP
            End If
            Using db As New APWGENContext(Parametri.ConnStringGen)
                Dim TTrascodifica As Object = Nothing
                ' Origins 300-399 read M300 and 400-499 read M400. For any other origin
                ' TTrascodifica stays Nothing, the loop below throws, the Catch swallows it and no
                ' record is written.
                If r.OrigineDp >= 300 AndAlso r.OrigineDp <= 399 Then
                    TTrascodifica = db.M300Trascodificas.Where(Function(x) x.Tabella.Equals(r.OrigineDp) And x.Id.Equals(IdDP)).ToList
                ElseIf r.OrigineDp >= 400 AndAlso r.OrigineDp <= 499 Then
                    TTrascodifica = db.M400Trascodificas.Where(Function(x) x.Tabella.Equals(r.OrigineDp) And x.Id.Equals(IdDP)).ToList
                End If
                ' Every row valid for the current period writes its own record, so several valid
                ' rows give several records.
                For Each rT As Object In TTrascodifica
                    If VerificaValiditaPeriodo(rT.Inizio, rT.Fine) Then
                        CodDP = Nz(rT.Codice, "")
                        ' A missing Codifica becomes "-1" as the first key.
                        Cod = Nz(rT.Codifica, "-1")
                        Desc = Nz(rT.Descrizione, "")
                        With mGenDP
                            ' The sort value is padded to five digits, so 42 becomes "00042".
                            Dim K = New List(Of String) From {Cod, Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                            Dim C = New List(Of String) From {CodDP.ToString(), Left(Desc, 100), .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                            ' This routine writes only zero amounts; the data lies in the keys and
                            ' text.
                            Dim O = New List(Of Double) From {0, 0, 0}
                            InserisciDPRicorrenti(O)
                            StampeTemporanee.InserisciRecord(CodErogante, CodPercipiente, 18, 0, K, C, O, New List(Of Boolean) From {False})
                        End With
                    End If
                Next
            End Using
        Catch ex As Exception


        End Try

    End Sub

    Private Sub Trascodifica100(r As MUniemen, CodErogante As Integer, CodPercipiente As Integer)
        Dim CodDP As Double = 0.0
        Dim Cod As String
        Dim Desc As String = String.Empty
        Dim CodTrascodifica As String = String.Empty
        Dim IdDP As Integer
        Dim StampeTemporanee As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Dim Tabella As Integer = 0
        Dim IdTabella As Integer = 0
        Try
            IdDP = Val(r.Dp)
            ' Only items of type "N" have their value read; otherwise CodDP stays 0 and nothing is
            ' written.
            Dim Tipo = mGenDP.CercaElemento(IdDP).Tipo
            If Tipo = "N" Then
                CodDP = mGenDP.CercaElemento(IdDP).Valore
            End If
            If CodDP <> 0 Then
                Cod = Nz(r.Codifica, "-1")

                'Leggo la trascodifica dalla tabella tabella tipo_contributo / 1119-1479 / 1765-1767  / 2203-2205
                Select Case IdDP
                    Case 1627, 1628
                        Tabella = 119
                        IdTabella = mGenDP.CercaElemento(1479).Valore
                    Case 1769
                        Tabella = 118
                        IdTabella = mGenDP.CercaElemento(1767).Valore
                    Case 2205, 2206
                        Tabella = 119
                        IdTabella = mGenDP.CercaElemento(2203).Valore
                    Case Else
                        Desc = Left(Nz(r.Note, ""), 100)
                End Select
                'se Tabella>0 e il valore trovato va trascodificato 
                If Tabella > 0 Then
                    Using db As New APWGENContext(Parametri.ConnStringGen)
                        With db.M100Trascodificas.Where(Function(x) x.Tabella.Equals(Tabella) And x.Id.Equals(IdTabella)).ToList
                            ' Only the first matching row counts. If it is missing or out of
                            ' period, a record is still written, but without a transcoded code or
                            ' description.
                            If .Any AndAlso VerificaValiditaPeriodo(.First.Inizio, .First.Fine) Then
                                Select Case IdDP
                                    Case 1627, 1628, 2205, 2206
                                        CodTrascodifica = Nz(.First.Codice, "")
                                        Desc = Left(Nz(r.Note, ""), 100)
                                    Case 1769
                                        ' For item 1769, table ids 0 to 4 zero CodDP, so the check
                                        ' below writes nothing. Ids above 4 use the code as
                                        ' description, and id 8 also forces the key "D".
                                        If IdTabella > 4 Then
                                            Desc = Left(Nz(.First.Codice, ""), 100)
                                            If IdTabella = 8 Then Cod = "D"
                                        Else
                                            CodDP = 0
                                        End If

                                End Select
                            End If
                        End With
                    End Using
                End If
            End If
            ' Checked again because the 1769 branch can reset CodDP to 0.
            If CodDP <> 0 Then
                With mGenDP
                    Dim K = New List(Of String) From {Cod, Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                    Dim C = New List(Of String) From {CodTrascodifica, Left(Desc, 100), .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                    ' The item's value goes in the second amount slot, rounded to two decimals.
                    Dim O = New List(Of Double) From {0, Arrotonda(CodDP, 2), 0}
                    InserisciDPRicorrenti(O)
                    StampeTemporanee.InserisciRecord(CodErogante, CodPercipiente, 18, 0, K, C, O, New List(Of Boolean) From {False})
                End With
            End If
        Catch ex As Exception


        End Try

    End Sub

    Private Sub TrascodificaCIG(CodErogante As Integer, CodPercipiente As Integer)

        Dim CodDP As Double
        Dim ImportoIRPEF As Double
        Dim StampeTemporanee As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)


        Try
            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim IQTabCig = From x In db.ZTabCigs
                               Where x.CodErogante.Equals(CodErogante) And x.NoTicket.Equals(1)
                For Each r In IQTabCig
                    ' Rows with no item, or whose item value is zero, are skipped.
                    If Nz(r.Dp, 0) <> 0 Then
                        If mGenDP.CercaElemento(r.Dp).Valore <> 0 Then
                            With mGenDP
                                ' Reset for each row so that amounts never carry over from the
                                ' previous row.
                                CodDP = 0
                                ImportoIRPEF = 0
                                ' CGO/COR put the value in the first amount slot, and
                                ' CGS/CSR/SOL/SLR put it in the second. Any other code still
                                ' writes a record, with both amounts zero.
                                Select Case Nz(r.Codice, "")
                                    Case "CGO", "COR"
                                        CodDP = .CercaElemento(r.Dp).Valore
                                    Case "CGS", "CSR", "SOL", "SLR"
                                        ImportoIRPEF = .CercaElemento(r.Dp).Valore
                                End Select
                                ' The first key is always "4" for CIG rows.
                                Dim K = New List(Of String) From {"4", Format(.CercaElemento(DPOrdinamento).Valore, "00000"), .CercaElemento(1065).Valore}
                                Dim C = New List(Of String) From {String.Empty, Nz(r.Autorizzazione, ""), .CercaElemento(160).Valore, .CercaElemento(149).Valore, .CercaElemento(152).Valore}
                                Dim O = New List(Of Double) From {CodDP, ImportoIRPEF, 0}
                                InserisciDPRicorrenti(O)
                                StampeTemporanee.InserisciRecord(CodErogante, CodPercipiente, 18, 0, K, C, O, New List(Of Boolean) From {False})
                            End With
                        End If
                    End If

                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the shared Periodo falls inside the inclusive range Inizio to Fine, both
    ''' given as YYYYMM numbers.
    ''' </summary>
    Private Function VerificaValiditaPeriodo(Inizio As String, Fine As String) As Boolean
        Dim PeriodoInt As Integer = 0
        Dim PeriodoValido As Boolean = False
        Try
            If Periodo <> String.Empty Then
                ' Joins the last four and the first two characters into YYYYMM, so "03/2024" gives
                ' "202403" and then 202403. An empty Periodo leaves 0.
                PeriodoInt = Right(Periodo, 4) & Left(Periodo, 2)
            End If
            Dim vInizio As Integer
            ' A missing or non-numeric start becomes 0 and a missing or non-numeric end becomes
            ' 999999, so either side can be left open.
            If IsNumeric(Nz(Inizio, 0)) Then vInizio = Nz(Inizio, 0) Else vInizio = 0
            Dim vFine As Integer
            If IsNumeric(Nz(Fine, 999999)) Then vFine = Nz(Fine, 999999) Else vFine = 999999

            ' Example: with Inizio 202401, Fine 202412 and period 202403, both tests pass and the
            ' row is valid.
            If PeriodoInt >= vInizio And PeriodoInt <= vFine Then
                PeriodoValido = True
            End If
        Catch ex As Exception
        End Try
        ' Any conversion error lands in the Catch and the result stays False.
        Return PeriodoValido
    End Function

#End Region

#Region "VARIABILI PRIVATE"
#End Region

End Module
