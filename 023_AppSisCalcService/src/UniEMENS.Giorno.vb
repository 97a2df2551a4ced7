Imports System.Xml

''' <summary>
''' The UniEMENS pieces that the other parts of the module name and that no file holds: the codes of the
''' layout table (M_UniEMENS) and of the call's TipoXML, and the day-by-day elements of an employee's
''' month (Giorno), written from the attendance (P_GesPresenzeLU) and sickness lists already loaded for
''' the employee.
''' </summary>
Partial Module UniEMENS

    ''' <summary>
    ''' M_UniEMENS.Tipo / TipoAttributo: how FormattaValore formats a value (0 is a branch, no value).
    ''' </summary>
    Public Enum enumEMNError
        TipoCorrAlfNum = 1
        Privacy = 2
        Arrotondamento_zero_dec = 3
        Intero = 4
        Imponibile = 5
        AnnoRef = 6
        MeseRef = 7
        DataCert = 8
        DataRel = 9
        DataProtocollo = 10
        DataConvertiInIntero = 11
    End Enum

    ''' <summary>
    ''' Bits of the call's TipoXML (M_UniEMENS.TipoXML is filtered by them).
    ''' </summary>
    Public Enum enumTipoXML
        UniEMENS = 1
        CIG = 2
    End Enum

    Public Enum EnumTipoUniEMENS
        PensioneSostitutiva = 4
    End Enum

    ''' <summary>
    ''' One Giorno element per day of the month: Lavorato S when a cause of type ORD has a value
    ''' that day, N otherwise; a sickness day is written by CreaElementoGGMalattia. MP marks the
    ''' GiornoMP variant, which writes the same days.
    ''' </summary>
    Private Function CreaElementoGiorno(ByRef Parent As XmlElement, Optional ByVal MP As Boolean = False) As Boolean
        Return ScriviGiorni(Parent, "ORD")
    End Function

    ''' <summary>
    ''' The CIG return: the days of the month with Lavorato from the causes of type CIG.
    ''' </summary>
    Private Function CreaElementoGiornoUniCIG(ByRef Parent As XmlElement, ByVal Pregresso As Boolean) As Boolean
        Return ScriviGiorni(Parent, "CIG")
    End Function

    Private Function ScriviGiorni(ByRef Parent As XmlElement, ByVal TipoCausale As String) As Boolean
        Dim Creato As Boolean = False
        Try
            Dim Periodo As Date = g_chiamata.p_Parametri.PeriodoUniEMENS
            Dim CodErogante As Integer = m_Erog_perc.Erogante
            Dim CodDipendente As Integer = AP.AnagraficaDP.Rows(0)("CodDipendente")
            For gg As Integer = 1 To DayMonth(Periodo.Month, Periodo.Year)
                Dim Giorno As XmlElement = Nothing
                If TestaPresenzaMalattia(cGesPresenzeLU, gg, Periodo) Then CreaElementoGGMalattia(Giorno, gg, CodErogante, CodDipendente, Periodo)
                If Giorno Is Nothing Then
                    Dim Lavorato As String = "N"
                    For Each p In cGesPresenzeLU.L_GesPresenzeLU
                        If p.CodDipendente = CodDipendente AndAlso Trim(p.TipoCausale) = TipoCausale AndAlso
                           Trim(Nz(cGesPresenzeLU.ValoreCampo(p, "g" & Format(gg, "00")), "", True)) <> "" Then Lavorato = "S"
                    Next
                    Giorno = dom.CreateElement("Giorno")
                    Giorno.SetAttribute("GG", gg)
                    Dim elLavorato As XmlElement = dom.CreateElement("Lavorato")
                    elLavorato.InnerText = Lavorato
                    Giorno.AppendChild(elLavorato)
                End If
                Parent.AppendChild(Giorno)
                Creato = True
            Next
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaElementoGiorno")
        End Try
        Return Creato
    End Function

    ''' <summary>
    ''' The CIG events of the month (TotCIG, filled for the employee): one EventoCIG per authorised
    ''' cause with hours, with its cause, authorisation and hours.
    ''' </summary>
    Private Function CreaElementoGestioneEventiCIG(ByRef Parent As XmlElement) As Boolean
        Dim Creato As Boolean = False
        Try
            If TotCIG Is Nothing Then Return False
            For i As Integer = 1 To UBound(TotCIG)
                With TotCIG(i)
                    If .Ore > 0 Then
                        Dim Evento As XmlElement = dom.CreateElement("EventoCIG")
                        Dim el As XmlElement = dom.CreateElement("CodiceEvento")
                        el.InnerText = .CodCausUniEmens
                        Evento.AppendChild(el)
                        el = dom.CreateElement("Autorizzazione")
                        el.InnerText = .Autorizzazione
                        Evento.AppendChild(el)
                        el = dom.CreateElement("Ore")
                        el.InnerText = Arrotonda(.Ore * 100, 0)
                        Evento.AppendChild(el)
                        Parent.AppendChild(Evento)
                        Creato = True
                    End If
                End With
            Next
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaElementoGestioneEventiCIG")
        End Try
        Return Creato
    End Function

End Module

''' <summary>
''' The M_x00_Trascodifica field that a Trascodifica row writes to (Output = the origin code).
''' </summary>
Public Structure T_CampoMu
    Dim Output As Integer
End Structure
