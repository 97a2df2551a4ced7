' Turns a record's origin code in the 500 or 600 range into temporary print rows for the optional
' private-employer section of the Emens output. Trascodifica500600 loads the transcoding rules
' whose table number equals the origin code and keeps only those valid for the period. For each
' kept rule, it reads from mGenDP the data points that the rule's Ordinamento string selects. When
' at least one of those points holds a value, it builds three key strings, five descriptions and
' eight numbers and passes them to ClsStampeTemporanee.InserisciRecord. InserisciDPRicorrenti
' supplies the last five numbers, and both routines read data points from the module-level mGenDP.
Imports RenvoLin.Gestionedati
Imports SyriVio.Models
Imports APWEntityARCH.Models
Imports FeniceUCCore.Utilità
Partial Public Module UniDM

#Region "Dichiarazioni"

#End Region

#Region "Private"


#End Region


#Region "E39"
    Private Sub Trascodifica500600(r As EvmeLin.Models.MUniemen, CodErogante As Integer, CodPercipiente As Integer)

        ' Any exception ends the routine and is passed to the caller, and rows inserted for
        ' earlier rules stay written.
        Try
            Dim Inserire As Boolean
            Dim Codice As String
            Dim Contributo, Imponibile, NumGgore As Double
            Dim Ordinamento As String

            ' A single temporary-print helper, built from the general connection string and the
            ' current user, writes the rows for every rule in this call.
            Dim gstp As New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)

            Using dbGen As New EvmeLin.APWGENContext(Parametri.ConnStringGen)

                ' Origin codes 500 to 599 read the 500 table and 600 to 699 read the 600 table;
                ' the rules are loaded into a list with ToList before the loop starts.
                Dim rsRegole = Nothing
                If r.OrigineDp >= 500 AndAlso r.OrigineDp <= 599 Then
                    rsRegole = (From x In dbGen.M500Trascodificas Where x.Tabella = r.OrigineDp).ToList
                ElseIf r.OrigineDp >= 600 AndAlso r.OrigineDp <= 699 Then
                    rsRegole = (From x In dbGen.M600Trascodificas Where x.Tabella = r.OrigineDp).ToList
                End If

                For Each rr In rsRegole
                    'Verifica del periodo
                    If VerificaValiditaPeriodo(rr.inizio, rr.fine) Then
                        ' The accumulators are reset for each rule, so a value found for one rule
                        ' never carries over into the next rule's row.
                        Inserire = False
                        Codice = String.Empty
                        Contributo = 0
                        Imponibile = 0
                        NumGgore = 0
                        Ordinamento = Nz(rr.Ordinamento, "", True)

                        ' The loop starts at 0 but skips it, because Mid$ counts from 1. Each
                        ' character of Ordinamento then picks one field: 1 Codice, 2 Contributo, 3
                        ' Imponibile, 4 NumGgore. For example, "31" reads Imponibile and then
                        ' Codice. Fields whose digit is absent stay at 0 or empty, and other
                        ' characters are ignored.
                        For i = 0 To Len(Ordinamento)
                            If i > 0 Then
                                Select Case Mid$(Ordinamento, i, 1)
                                    Case 0
                                    Case 1
                                        ' The rule column must hold a numeric data-point id, and
                                        ' Codice is taken from the rule only when that data point
                                        ' has a value.
                                        If IsNumeric(Nz(rr.Dpcodice, "", True)) Then
                                            If mGenDP.CercaElemento(rr.Dpcodice).Valorizzato Then
                                                Inserire = True
                                                Codice = Nz(rr.Codice, "", True)
                                            End If
                                        End If
                                    Case 2
                                        If IsNumeric(Nz(rr.Dpcontributo, "", True)) Then
                                            If mGenDP.CercaElemento(rr.Dpcontributo).Valorizzato Then
                                                Inserire = True
                                                ' Contributo goes through Arrotonda with 2 places,
                                                ' while Imponibile and NumGgore below use 0 places.
                                                Contributo = Arrotonda(mGenDP.CercaElemento(rr.Dpcontributo).Valore, 2)
                                            End If
                                        End If
                                    Case 3
                                        If IsNumeric(Nz(rr.Dpimponibile, "", True)) Then
                                            With mGenDP.CercaElemento(rr.Dpimponibile)
                                                ' Only a data point of type "N" is read; any other
                                                ' type leaves Imponibile at 0 and does not by itself
                                                ' mark the row for insertion.
                                                Select Case .Tipo
                                                    Case "N"
                                                        If .Valorizzato Then
                                                            Inserire = True
                                                            Imponibile = (Arrotonda(.Valore, 0))
                                                        End If
                                                End Select
                                            End With
                                        End If
                                    Case 4
                                        If IsNumeric(Nz(rr.NumGgore, "", True)) Then
                                            With mGenDP.CercaElemento(rr.NumGgore)
                                                Select Case .Tipo
                                                    Case "N"
                                                        If .Valorizzato Then
                                                            Inserire = True
                                                            NumGgore = (Arrotonda(.Valore, 0))
                                                        End If
                                                End Select
                                            End With
                                        End If
                                End Select

                            End If

                        Next

                        ' The row is written when at least one selected data point had a value,
                        ' even if every other field stayed 0 or empty.
                        If Inserire Then
                            With mGenDP

                                Dim GenLista As List(Of String)

                                ' The key strings are Codifica (falling back to "-1" through Nz),
                                ' then the DPOrdinamento point formatted to five digits (42
                                ' becomes "00042"), then point 1065.
                                GenLista = New List(Of String) From {
                                        Nz(rr.Codifica, "-1", True),
                                        Format(.CercaElemento(DPOrdinamento).Valore, "00000"),
                                        .CercaElemento(1065).Valore
                                }

                                ' Descrizione is cut to its first 100 characters, and Codice stays
                                ' empty unless a digit 1 in Ordinamento found a value.
                                Dim GenListaDescr As New List(Of String) From {
                                        Codice,
                                        Left(Nz(rr.Descrizione, "", True), 100),
                                        .CercaElemento(160).Valore,
                                        .CercaElemento(149).Valore,
                                        .CercaElemento(152).Valore
                                }

                                ' The rule's three numbers come first in this fixed order, and
                                ' InserisciDPRicorrenti then appends five more, giving eight in
                                ' total.
                                Dim GenListaNumeri As New List(Of Double) From {
                                        Imponibile,
                                        Contributo,
                                        NumGgore
                                }
                                InserisciDPRicorrenti(GenListaNumeri)

                                ' Every row goes to the same Emens section, with a flag list
                                ' holding a single False.
                                gstp.InserisciRecord(CodErogante, CodPercipiente, TStampeTemporanee.Emens, TStampeSezioni.DatoreprivatoFacoltativo, GenLista, GenListaDescr, GenListaNumeri, New List(Of Boolean) From {New Boolean})

                            End With

                        End If
                    End If
                Next


            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Values are appended in a fixed order. If a lookup throws, the exception is passed to the
    ''' caller, so the row is not written with a short list.
    ''' </summary>
    Private Sub InserisciDPRicorrenti(ByRef Numeri As List(Of Double))

        Try
            With mGenDP

                ' These values are appended after the caller's three numbers, so they occupy
                ' positions 3 to 7 of the list.
                Numeri.Add(.CercaElemento(1026).Valore)
                Numeri.Add(.CercaElemento(1418).Valore)
                Numeri.Add(.CercaElemento(1480).Valore)
                Numeri.Add(.CercaElemento(1766).Valore)


                Numeri.Add(.CercaElemento(727).Valore)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

End Module
