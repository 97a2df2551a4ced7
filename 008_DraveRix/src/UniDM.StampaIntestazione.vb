' Writes the report header into the user's temporary print records. It looks up the stored row for
' this provider and sort order, then reads the code in its N04 field. When that code is zero, one
' header is built from AE(0). Otherwise one header is written for each matching row in
' ZTabFilialis. Periodo, FlagStampa and AE are module-level state that must be filled before this
' runs.
Imports SyriVio
Imports EvmeLin
Imports EvmeLin.Models
Imports SyriVio.Models
Imports APWEntityARCH.Models
Imports FeniceUCCore

Partial Public Module UniDM

#Region "Oggetti Modificati e Funzioni di Utilità per la Stampa"

#Region "Intestazione"

    Private Sub StampaIntestazione(ByVal CodErogante As Integer, ByVal Ordinamento As String, presenteSalaInc As Boolean)
        Dim clsSTP As ClsStampeTemporanee = New ClsStampeTemporanee(Parametri.ConnStringGen, Parametri.IDUtente)

        Dim NSA, nomeStabilimento As String
        Dim CU1 As Integer
        NSA = String.Empty
        Try

            Using CTX As APWCORRENTEContext = New APWCORRENTEContext(Parametri.ConnStringLav),
                 ctxGEN As APWGENContext = New APWGENContext(Parametri.ConnStringGen)
                ' Only rows with level 1 "0", level 2 equal to the sort key and level 3 "1" or "2"
                ' are read; when none match, nothing is printed.
                Dim Stp = ctxGEN.WTmpStampas.Where(Function(x) x.Idutente.Equals(Parametri.IDUtente) And x.CodErogante.Equals(CodErogante) And x.Livello1.Equals("0") And x.Livello2.Equals(Ordinamento) And (x.Livello3.Equals("1") Or x.Livello3.Equals("2"))).ToList
                If Stp.Any() Then
                    ' Only the first matching row's N04 is used, and a null N04 counts as 0.
                    CU1 = CInt(Nz(Stp(0).N04, 0, True))
                    If CU1 = 0 Then
                        'case 0 preparo @Nome Stabilimeno da GAnaErog
                        nomeStabilimento = Trim(CStr(Nz(AE(0).Main, "", True)))
                        If Len(nomeStabilimento) > 2 Then
                            ' The last two characters are split off after a 10-character cut, so
                            ' "MILANO CENTRO MI" becomes "MILANO CEN  MI".
                            NSA = Left(Left(nomeStabilimento, Len(nomeStabilimento) - 2), 10) & "  " & Right(nomeStabilimento, 2)
                        End If
                        'verifico se ordinamento per presenza sala inclusa
                        FlagStampa(5) = Not (presenteSalaInc)

                        clsSTP.InserisciRecord(CodErogante, 0, 99, 6, {String.Empty, Ordinamento}.ToList, {String.Empty, AE(0).Rags, NSA, AE(0).PiCf, Periodo, AE(0).Csc1, AE(0).Coau, Format(Nz(AE(0).CodErogante, "", True), "000") & " - "}.ToList, {0.0#}.ToList, FlagStampa.ToList)

                    Else
                        ' CU1 chooses the rows in ZTabFilialis by Codice, and each match adds its
                        ' own header record.
                        Dim ZTF = CTX.ZTabFilialis.Where(Function(x) x.CodErogante.Equals(CodErogante) And x.Codice.Equals(CU1)).ToList
                        For Each AZTF In ZTF
                            nomeStabilimento = Trim(CStr(Nz(AZTF.Main, "", True)))
                            If Len(nomeStabilimento) > 2 Then
                                NSA = Left(Left(nomeStabilimento, Len(nomeStabilimento) - 2), 10) & "  " & Right(nomeStabilimento, 2)
                            End If
                            ' Each header gets its name and address fields from the ZTabFilialis
                            ' row, but PiCf still comes from AE(0).
                            clsSTP.InserisciRecord(CodErogante, 0, 99, 6, {String.Empty, Ordinamento}.ToList, {String.Empty, AZTF.Rags, NSA, AE(0).PiCf, Periodo, AZTF.Csc1, AZTF.Coau, Format(Nz(AZTF.CodErogante, "", True), "000") & " - "}.ToList, {0.0#}.ToList, FlagStampa.ToList)
                        Next
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Throw on its own passes the original exception up with its stack trace unchanged.
            Throw
        End Try

    End Sub

#End Region

#End Region

End Module
