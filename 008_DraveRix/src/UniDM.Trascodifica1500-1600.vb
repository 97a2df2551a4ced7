' Turns the data-point values of one declaration record into temporary print rows, driven by a
' transcoding table chosen from the record's origin code. For each table row valid in the current
' period, it first decides whether the row counts as filled (Inserita) from its contribution,
' taxable or days/hours element. It then reads the row's Ordinamento digits to pick which amounts
' to carry. Rows that carry at least one nonzero amount go to InserisciDPRicorrenti and are
' written through ClsStampeTemporanee as Emens rows. All values are looked up in the shared mGenDP
' collection.
Imports EvmeLin
Imports EvmeLin.Models
Imports QUARETROEntity
Imports FeniceUCCore
Imports FENRegistroEventiCore
Imports C1.Win.FlexGrid
Imports ClosedXML.Excel
Imports Microsoft.Data.SqlClient
Imports Microsoft.EntityFrameworkCore


Partial Public Module UniDM

    ''' <summary>
    ''' r only supplies the origin code that selects the table; CodErogante and CodPercipiente are
    ''' passed through to the totals lookup and to every written row.
    ''' </summary>
    Private Sub Trascodifica15001600(ByVal r As MUniemen, CodErogante As Integer, CodPercipiente As Integer)
        Dim Ordinamento As String
        ' TipoLibro decides whether a row is written, Inserita decides whether it gets its
        ' reference key; both are reset for each table row.
        Dim TipoLibro As Boolean = False, Inserita As Boolean, ChiaveRif As String = String.Empty
        Dim ImportoContributo As Double, ImportoImponibile As Double, ImportoNumGgorE As Double

        ' One temporary-print writer is created per call and receives every row produced below.
        Dim stamp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)
        Try
            Using cr As New APWGENContext(Parametri.ConnStringGen)
                Dim rlst
                ' Origins 500–599 and 1500–1599 share the M500 table and 600–699 and 1600–1699
                ' share the M600 table, filtered on the exact origin code, e.g. 1520 reads only
                ' M500 rows whose Tabella is 1520.
                If (r.OrigineDp >= 500 And r.OrigineDp <= 599) Or (r.OrigineDp >= 1500 And r.OrigineDp <= 1599) Then
                    rlst = cr.M500Trascodificas.Where(Function(x) x.Tabella.Equals(r.OrigineDp)).ToList
                ElseIf (r.OrigineDp >= 600 And r.OrigineDp <= 699) Or (r.OrigineDp >= 1600 And r.OrigineDp <= 1699) Then
                    rlst = cr.M600Trascodificas.Where(Function(x) x.Tabella.Equals(r.OrigineDp)).ToList
                End If

                For Each rr In rlst
                    If VerificaValiditaPeriodo(rr.Inizio, rr.Fine) Then
                        ' Resetting here keeps a previous row's flags and amounts from leaking
                        ' into this row's key or record.
                        TipoLibro = False
                        Inserita = False
                        ChiaveRif = String.Empty
                        ImportoContributo = 0
                        ImportoImponibile = 0
                        ImportoNumGgorE = 0
                        ' The operation code picks how the contribution element decides whether
                        ' the row counts as filled.
                        Select Case Trim(Nz(rr.Operazione, "", True))
                            Case "T"
                                Dim tipor = mGenDP.CercaElemento(DP.TipoRecordTotali).Valore
                                ' For record types P and S the value comes from
                                ' TotalizzaPercipiente over the payer, and any nonzero total
                                ' counts; other types test the element's own value.
                                If tipor = "P" OrElse tipor = "S" Then
                                    If TotalizzaPercipiente(CodErogante, mGenDP.CercaElemento(DP.Erogante).Valore, rr.Dpcontributo) = 0 Then
                                    Else
                                        Inserita = True
                                    End If
                                Else
                                    If CDbl(mGenDP.CercaElemento(rr.Dpcontributo).Valore) <> 0 Then
                                        Inserita = True
                                    End If
                                End If
                            ' Format with "0" rounds to a whole number before testing, so a
                            ' commitment of 0.4 reads as 0 and does not count, while 0.6 reads as
                            ' 1 and does.
                            Case "P"
                                'impegno
                                If Int(Format(mGenDP.CercaElemento(rr.Dpcontributo).Valore, "0")) <> 0 Then
                                    Inserita = True
                                End If
                            Case Else
                                If IsNumeric(Nz(rr.dpcontributo, "", True)) Then
                                    If CDbl(mGenDP.CercaElemento(rr.Dpcontributo).Valore) <> 0 Then
                                        Inserita = True
                                    End If
                                End If
                        End Select
                        ' The taxable and days/hours elements are tested only if the contribution
                        ' did not already mark the row, and only when their reference is numeric.
                        If IsNumeric(Nz(rr.Dpimponibile, "", True)) And Not Inserita Then
                            If mGenDP.CercaElemento(rr.Dpimponibile).Valore <> 0 Then
                                Inserita = True
                            End If
                        End If
                        If IsNumeric(Nz(rr.NumGgore, "", True)) And Not Inserita Then
                            If mGenDP.CercaElemento(rr.NumGgore).Valore <> 0 Then
                                Inserita = True
                            End If
                        End If
                        Ordinamento = Nz(rr.Ordinamento, "", True)
                        ' Index 0 is skipped, so characters 1 to Len are read in order, e.g.
                        ' "0124" acts on 1, 2 and 4. Digit 1 sets the key and digits 2–4 take
                        ' amounts, each independently, so their order does not change the result.
                        For i As Integer = 0 To Len(Ordinamento)
                            If i > 0 Then
                                Select Case Mid(Ordinamento, i, 1)
                                    Case 0
                                    Case 1
                                        If Inserita Then
                                            ChiaveRif = Nz(rr.Codice, "", True)
                                        End If
                                    Case 2
                                        If IsNumeric(Nz(rr.Dpcontributo, "", True)) Then
                                            If mGenDP.CercaElemento(rr.Dpcontributo).Valore <> 0 Then
                                                TipoLibro = True
                                                ' The contribution keeps two decimals, while the
                                                ' taxable amount and days/hours below are rounded to
                                                ' whole numbers.
                                                ImportoContributo = Arrotonda(mGenDP.CercaElemento(rr.Dpcontributo).Valore, 2)
                                            End If
                                        End If
                                    Case 3
                                        If IsNumeric(Nz(rr.Dpimponibile, "", True)) Then
                                            ' Taxable and days/hours amounts are taken only when
                                            ' the element's type is N; other types leave the
                                            ' amount at zero and do not set TipoLibro.
                                            Select Case mGenDP.CercaElemento(rr.Dpimponibile).Tipo
                                                Case "N"
                                                    If mGenDP.CercaElemento(rr.Dpimponibile).Valore <> 0 Then
                                                        TipoLibro = True
                                                        ImportoImponibile = Arrotonda(mGenDP.CercaElemento(rr.Dpimponibile).Valore, 0)
                                                    End If
                                            End Select
                                        End If
                                    Case 4
                                        If IsNumeric(Nz(rr.NumGgore, "", True)) Then
                                            Select Case mGenDP.CercaElemento(rr.NumGgore).Tipo
                                                Case "N"
                                                    If mGenDP.CercaElemento(rr.NumGgore).Valore <> 0 Then
                                                        TipoLibro = True
                                                        ImportoNumGgorE = Arrotonda(mGenDP.CercaElemento(rr.NumGgore).Valore, 0)
                                                    End If
                                            End Select
                                        End If
                                End Select
                            End If
                        Next i
                        ' A row is written only if some selected amount was nonzero. If digit 1 is
                        ' absent or the row was not marked as filled, it is written with an empty
                        ' reference key.
                        If TipoLibro Then
                            With mGenDP
                                ' The key is the codification (-1 if missing), the ordering value
                                ' padded to five digits, e.g. 42 becomes "00042", and the company
                                ' code, all as strings.
                                Dim Key As List(Of String) = {
                                Nz(rr.Codifica, "-1", True), Format(.CercaElemento(DPOrdinamento).Valore, "00000"),
                                .CercaElemento(DP.Ogsocieta).Valore
                            }.Select(Function(x) CStr(x)).ToList
                                ' The description is cut to 100 characters, and the record also
                                ' carries the worker and company tax codes and the instalment
                                ' number.
                                Dim Record As List(Of String) = {
                                ChiaveRif, Left(Nz(rr.Descrizione, "", True), 100),
                                .CercaElemento(DP.Tributolavoro).Valore,
                                .CercaElemento(DP.Tributoazienda).Valore,
                                .CercaElemento(DP.Numerorata).Valore
                            }.Select(Function(x) CStr(x)).ToList
                                ' Amounts keep the fixed order taxable, contribution, days/hours,
                                ' which both calls below receive.
                                Dim imp As List(Of Double) = {
                                 ImportoImponibile, ImportoContributo, ImportoNumGgorE
                              }.ToList

                                InserisciDPRicorrenti(imp)
                                stamp.InserisciRecord(CodErogante, CodPercipiente, TStampeTemporanee.Emens, 0, Key, Record, imp, {False}.ToList)
                            End With
                        End If
                    End If
                Next
            End Using
        Catch ex As Exception
            ' The context is disposed by Using before the exception is rethrown unchanged to the
            ' caller.
            Throw
        End Try
    End Sub

End Module
