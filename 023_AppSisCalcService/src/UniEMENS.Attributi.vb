' Builds XML attributes for UniEMENS elements from data-point codes. TestAttributo handles up to
' two attribute definitions per T_UniEMENS row: it resolves each code to a value from GenDP, the
' sender, the call parameters or CaricaDati, formats the value and sets it on the parent element.
' A shared Subordinati table links rows: a written attribute coded "P<n>" turns flag n on, and a
' row coded "G<n>" is not written while flag n is off, so gating rows must run before the rows
' they gate. DecodificaDP separately reads one column of the first AnagraficaDP row by field ID.
' Exceptions are added to ListaErrori, not rethrown.
Imports APWUtility.Utilità
Imports System.Xml
Imports RenvoLin
Imports System.Data.OleDb
Imports UtilDatabaseGen.DecodificaEntitaAPI_Esterna
Imports UtilDatabaseGen.EntitaAPI_Esterna
Partial Module UniEMENS
#Region "Attributi"
    ''' <summary>
    ''' With no As clause it returns Object: field types TX, TM, CF and TN give the trimmed column
    ''' text with null as empty, and ND and SN give the raw value with null as 0. An unknown type, a
    ''' blank Tipo or Campo, or an exception gives Nothing, and the exception is also logged.
    ''' </summary>
    Private Function DecodificaDP(ByVal IDDP As Integer)
        Dim TDP As cls_CampiDP.T_CampiDP, strTipoDP As String, strCampoDP As String
        Dim vRet As Object = Nothing
        Try
            TDP = cCampiDP.L_CampiDP.Find(Function(x) x.IDDP = IDDP)
            If Not IsNothing(TDP.IDDP) Then
                strTipoDP = Trim(Nz(TDP.Tipo, ""))
                strCampoDP = Trim(Nz(TDP.Campo, ""))
                If strTipoDP <> "" And strCampoDP <> "" Then
                    Select Case strTipoDP
                        Case "TX", "TM", "CF", "TN"
                            vRet = Trim(Nz(AP.AnagraficaDP.Rows(0).Item(strCampoDP), ""))
                        Case "ND"
                            vRet = Nz(AP.AnagraficaDP.Rows(0).Item(strCampoDP), 0)
                        Case "SN"
                            vRet = Nz(AP.AnagraficaDP.Rows(0).Item(strCampoDP), 0)
                    End Select
                End If
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in DecodificaDP")
        End Try

        Return vRet
    End Function
    ''' <summary>
    ''' Returns True if either slot set an attribute on Parent. An exception in the first slot skips
    ''' the second, and Ass keeps whatever was already set.
    ''' </summary>
    Private Function TestAttributo(ByRef Parent As XmlElement, ByVal rq As cls_M_Uniemens.T_UniEMENS) As Boolean
        Dim vRet As Object = Nothing, StrDPAttributo As String, StrDPSubordinato As String, Ass As Boolean = False
        Try
            StrDPAttributo = rq.DPAttributo : StrDPSubordinato = rq.DPSubordinato
            If rq.Attributo <> "" And StrDPAttributo <> "" Then
                If IsNumeric(StrDPAttributo) Then
                    ' Up to 100, only code 13, the sender's subject type, gives a value, so "0" or
                    ' "-5" yield Nothing. From 101 to 300 the GenDP value is trimmed, so "150"
                    ' gives trimmed GenDP(150). Above 300 the value is used untrimmed.
                    Select Case Val(StrDPAttributo)
                        Case Is <= 100
                            If Val(StrDPAttributo) = 13 Then vRet = m_Mittente.TipoSoggetto
                        Case Is <= 250
                            vRet = Trim(GenDP(Val(StrDPAttributo)).valore)
                        Case Is <= 300
                            vRet = Trim(GenDP(Val(StrDPAttributo)).valore)
                        Case Else
                            vRet = GenDP(Val(StrDPAttributo)).valore
                    End Select
                Else 'sono siwtch speciali
                    Select Case UCase(StrDPAttributo)
                        Case "TMITT"
                            vRet = m_Mittente.TipoSoggetto
                        Case "TCOMPO"
                            vRet = sc_SisCalc.g_chiamata.p_Parametri.TipoDenuncia
                        Case "AM3P" 'parametri tutto off
                            vRet = CaricaDati(UCase(StrDPAttributo), rq, Parent)

                    End Select
                End If
                'sistemo eventuale formattazione
                FormattaValore(rq.TipoAttributo, rq, vRet)
                ' If the value is invalid or its G gate is closed, vRet is cleared, so the P flag
                ' below is not raised for an attribute that was never written.
                If ValoreValido(vRet) AndAlso Not SubordinatoNonAttivo(StrDPSubordinato) Then
                    Parent.SetAttribute(Trim(rq.Attributo), vRet)
                    Ass = True
                Else
                    vRet = Nothing
                End If
                If Not IsNothing(vRet) AndAlso StrDPSubordinato <> "" Then
                    Select Case UCase(Left(StrDPSubordinato, 1))
                        ' A written attribute coded "P5" sets Subordinati(5,1), which lets later
                        ' rows coded "G5" be written. A non-numeric suffix is ignored.
                        Case "P"
                            StrDPSubordinato = Mid(StrDPSubordinato, 2)
                            If IsNumeric(StrDPSubordinato) Then Subordinati(StrDPSubordinato, 1) = True
                        Case "G"
                            StrDPSubordinato = Mid(StrDPSubordinato, 2)
                            If IsNumeric(StrDPSubordinato) Then If Subordinati(StrDPSubordinato, 1) = False Then vRet = Nothing
                    End Select
                End If
            End If
            'reimposto variabili
            StrDPAttributo = rq.DPAttributo2 : StrDPSubordinato = rq.DPSubordinato : vRet = Nothing
            If rq.Attributo2 <> "" And StrDPAttributo <> "" Then
                If IsNumeric(StrDPAttributo) Then
                    Select Case Val(StrDPAttributo)
                        Case Is <= 100
                            If Val(StrDPAttributo) = 13 Then vRet = m_Mittente.TipoSoggetto
                        Case Is <= 250
                            vRet = Trim(GenDP(Val(StrDPAttributo)).valore)
                        Case Is <= 300
                            vRet = Trim(GenDP(Val(StrDPAttributo)).valore)
                        Case Else
                            vRet = GenDP(Val(StrDPAttributo)).valore
                    End Select
                Else 'sono siwtch speciali
                    Select Case UCase(StrDPAttributo)
                        Case "TMITT"
                            vRet = m_Mittente.TipoSoggetto
                        Case "TCOMPO"
                            vRet = sc_SisCalc.g_chiamata.p_Parametri.TipoDenuncia
                        Case "AM3P" 'parametri tutto off
                            vRet = CaricaDati(UCase(StrDPAttributo), rq, Parent)
                    End Select
                End If
                'sistemo eventuale formattazione
                FormattaValore(rq.TipoAttributo2, rq, vRet)
                If ValoreValido(vRet) AndAlso Not SubordinatoNonAttivo(StrDPSubordinato) Then
                    Parent.SetAttribute(Trim(rq.Attributo2), vRet)
                    Ass = True
                Else
                    vRet = Nothing
                End If
                If Not IsNothing(vRet) AndAlso StrDPSubordinato <> "" Then
                    Select Case UCase(Left(StrDPSubordinato, 1))
                        Case "P"
                            StrDPSubordinato = Mid(StrDPSubordinato, 2)
                            If IsNumeric(StrDPSubordinato) Then Subordinati(StrDPSubordinato, 1) = True
                        Case "G"
                            StrDPSubordinato = Mid(StrDPSubordinato, 2)
                            If IsNumeric(StrDPSubordinato) Then If Subordinati(StrDPSubordinato, 1) = False Then vRet = Nothing
                    End Select
                End If
            End If
        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in TestAttributo")
        End Try
        Return Ass
    End Function
    ''' <summary>
    ''' True only for a code "G&lt;n&gt;", in either case, whose numeric n has Subordinati(n,1)
    ''' False; "g7" with flag 7 off blocks the attribute. Empty codes and P codes give False.
    ''' </summary>
    Private Function SubordinatoNonAttivo(ByVal StrDPSubordinato As String) As Boolean
        If UCase(Left(StrDPSubordinato, 1)) <> "G" Then Return False
        Dim strNum As String = Mid(StrDPSubordinato, 2)
        Return IsNumeric(strNum) AndAlso Subordinati(strNum, 1) = False
    End Function

#End Region
End Module
