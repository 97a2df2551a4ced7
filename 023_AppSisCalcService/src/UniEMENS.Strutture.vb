' Declares plain field records for the Cedolini region of UniEMENS. Four are Private structures
' usable only inside the module's partial parts, and TAutCIG is Public, so code outside the module
' can reach it. They are structures with no methods, so instances are copied on assignment and
' start out as zero, Nothing or the minimum Date.
Partial Module UniEMENS


#Region "Cedolini"

    Private Structure TGiornalieraMalattia
        Public IDPratica As Integer
        Public Data As Date
        Public TipoCopertura As Integer
        Public PUC As String
        Public Protocollo As String
        ''' <summary>
        ''' Held as a String, unlike Data, so nothing checks that it is a valid date when it is
        ''' assigned.
        ''' </summary>
        Public DataInizio As String
        Public RetribuzionePersa As Double
        Public IDDipendente As Integer
        Public CodiceErogante As Integer
    End Structure

    Private Structure TMittente
        Public RagSoc As String
        Public CodFisc As String
        Public CodFiscMittente As String
        Public CodSedeInvio As String
        Public TipoSoggetto As Integer
        Public DuplicaPresenze As Boolean
    End Structure

    Private Structure TPeriodi
        Public Inizio As Date
        Public Fine As Date
    End Structure

    Private Structure TTServizio
        Public D As String
        Public v As Double
    End Structure

    Private Structure TTotCIG
        Public Codice As String
        Public Autorizzazione As String
        Public Ore As Double
        Public PagDiretto As String
        Public CIGCong As Double
        Public CtrAdd As Double
        Public PeriodoDal As String
        Public PeriodoAl As String
        Public CodCausUniEmens As String
        Public CodCausAdd As String
    End Structure


    Public Structure TAutCIG
        Public Codice As String
        Public Descrizione As String
        Public Ticket_Autorizz As String
        Public Data_Autorizz As String
        Public DP As Integer
        Public PagDiretto As String
        ''' <summary>
        ''' Integer here but Double in TTotCIG, so moving a value over from TTotCIG narrows it and
        ''' rounds off any fraction.
        ''' </summary>
        Public CIGCong As Integer
        Public CtrAdd As Integer
        Public PeriodoDal As String
        Public PeriodoAl As String
        Public CodCausUniEmens As String
        Public CodCausAdd As String
    End Structure

#End Region

End Module
