' Represents one queued calculation request. The constructor copies the session, user, archive,
' activity, priority, erogant and percipient lists, insertion date and state. It then unpacks the
' parameter string into a T_Parametri value and finally looks up the user name from the user id.
' Attivita is assigned before ParsaParametri runs because the PERIODO case reads it. Most values
' are fixed at construction, while state, priority, file flag, destination and origin can also be
' changed later through their properties.
Imports System.Data.SqlClient
Public Class Chiamata
    Private CodiceSessione As Guid
    Private IDUtente As Integer
    Private NomeUtente As String
    Private Archivio As String
    Private Attivita As Integer
    Private Priorita As Integer
    Private ElencoErog As String
    Private ElencoPerc As String
    Private DataInserimento As Date
    Private Stato As Integer
    ' 27/06/2018 Prg 11014
    Public Structure T_Parametri
        ''' <summary>
        ''' Holds every option a request can carry. A field whose key is absent from the parameter
        ''' string keeps its default: 0 for numbers, False for flags, Nothing for strings and
        ''' Date.MinValue for PeriodoUniEMENS.
        ''' </summary>
        Public TipoDittaBase As Integer
        Public EsclVerDupliche As Boolean
        Public Ufficiale As Boolean
        Public NumIniziale As Integer
        Public DataStampa As String
        Public PagaPres As Integer
        Public Sequenza As Integer
        Public Peri As String
        Public NoElaborati As Boolean
        Public TipoStampa As Integer
        Public NoMemorizUltimoNum As Boolean
        Public NumerazManuale As Boolean
        Public TipoCed As String
        Public ElencoTab As Integer
        Public TipoArchivio As Integer
        'parametri stampa presenze
        Public stampaTotali As Boolean
        Public stampaCont As Boolean
        Public stampaNotNull As Boolean
        Public qualifica As Boolean
        Public saltoPagina As Boolean
        Public ncolonne As Integer
        Public titolo As String
        Public filtro1 As String
        Public filtro2 As String
        Public filtro3 As String
        Public filtro4 As String
        Public TipoFile As String
        Public Periodo As String
        ' 20/01/2021
        Public Azzera As Boolean
        Public copiaElab As Boolean
        ' 28/01/2021
        Public ErogD As String
        Public ArchivioD As String
        Public ArchivioO As String
        Public Rebuild As Boolean

        Public TipoDenuncia As String

        Public Destinazione As String
        ' 44259
        Public InizioPregresso As String
        Public FinePregresso As String

        ' 26/01/2023 18025
        Public EsclEnpals As Boolean

        ' 05/07/2023 18168
        Public TipoXML As Integer

        ' 06/08/2024
        Public PeriodoUniEMENS As Date
    End Structure
    ''' <summary>
    ''' Filled field by field in ParsaParametri. Because T_Parametri is a structure, p_Parametri
    ''' hands out a copy, and changes made to that copy never reach this field.
    ''' </summary>
    Private strParametri As T_Parametri
    Private FileArch As Byte
    Private Destinazione As String
    Private Origine As String
    ''' <summary>
    ''' The setter body is empty, so the parameters come only from the string passed to the
    ''' constructor.
    ''' </summary>
    Public Property p_Parametri As T_Parametri
        Set(ByVal value As T_Parametri)

        End Set
        Get
            Return strParametri
        End Get
    End Property
    ''' <summary>
    ''' As with the other properties whose setter body is empty, an assignment has no effect and the
    ''' value comes only from the constructor.
    ''' </summary>
    Public Property p_CodiceSessione() As Guid
        Set(ByVal value As Guid)

        End Set
        Get
            Return CodiceSessione
        End Get
    End Property
    Public Property p_IDUtente() As Integer
        Set(ByVal value As Integer)

        End Set
        Get
            Return IDUtente
        End Get
    End Property
    Public Property p_NomeUtente() As String
        Set(ByVal value As String)

        End Set
        Get
            Return NomeUtente
        End Get
    End Property
    Public Property p_Archivio() As String
        Set(ByVal value As String)

        End Set
        Get
            Return Archivio
        End Get
    End Property
    Public Property p_Attivita() As Integer
        Set(ByVal value As Integer)

        End Set
        Get
            Return Attivita
        End Get
    End Property
    Public Property p_ElencoErog() As String
        Set(ByVal value As String)

        End Set
        Get
            Return ElencoErog
        End Get
    End Property
    Public Property p_ElencoPerc() As String
        Set(ByVal value As String)

        End Set
        Get
            Return ElencoPerc
        End Get
    End Property
    Public Property p_DataInserimento() As Date
        Set(ByVal value As Date)

        End Set
        Get
            Return DataInserimento
        End Get
    End Property
    ''' <summary>
    ''' Unlike the properties above, state, priority, file flag, destination and origin store what
    ''' is assigned to them.
    ''' </summary>
    Public Property p_Stato() As Integer
        Set(ByVal value As Integer)
            Stato = value
        End Set
        Get
            Return Stato
        End Get
    End Property
    Public Property p_Priorita() As Integer
        Set(ByVal value As Integer)
            Priorita = value
        End Set
        Get
            Return Priorita
        End Get
    End Property
    Public Property p_FileArch() As Byte
        Set(ByVal value As Byte)
            FileArch = value
        End Set
        Get
            Return FileArch
        End Get
    End Property
    Public Property p_Destinazione() As String
        Set(ByVal value As String)
            Destinazione = value
        End Set
        Get
            Return Destinazione
        End Get
    End Property
    Public Property p_Origine() As String
        Set(ByVal value As String)
            Origine = value
        End Set
        Get
            Return Origine
        End Get
    End Property
    ' INTEGRAZIONE UNIEMENS
    Public Sub New(ByVal CodS As Guid, ByVal IDU As Integer, ByVal arch As String, ByVal Attiv As Integer, ByVal Prior As Integer, ByVal ElencEr As String, ByVal ElencPe As String, ByVal Param As String, ByVal datai As Date, ByVal s As Integer)

        ' Param is the '&'-separated KEY=value string read by ParsaParametri; datai and s become
        ' DataInserimento and Stato.
        CodiceSessione = CodS
        IDUtente = IDU
        Archivio = arch
        Attivita = Attiv
        Priorita = Prior
        ElencoErog = ElencEr
        ElencoPerc = ElencPe
        ' Must run after Attivita is set, because PeriodoUniEMENS is built only when Attivita is
        ' 10. The Boolean result is not checked here, so a bad parameter string shows up only in
        ' the error log.
        ParsaParametri(Param)
        DataInserimento = datai
        Stato = s
        ' Resolved last, from the user id already stored.
        NomeUtente = EstraiNomeUtente(IDUtente)

    End Sub
    ' INTEGRAZIONE UNIEMENS
    Private Function ParsaParametri(ByVal param As String) As Boolean
        ' Returns True unless a step throws. On failure, fields parsed before the bad pair keep
        ' their values and all later pairs are skipped.
        ParsaParametri = True
        Try
            ' 27/06/2018 prg 11014
            Dim vetParam() As String = param.Split("&")
            Dim campo As String
            For Each p As String In vetParam
                ' The key is the text before the first '=' and the value is the text between the
                ' first and second '='. A value containing '=' is therefore cut short, and a
                ' matching key with no '=' makes index 1 out of range and ends the parse.
                campo = p.Split("=")(0)
                Select Case campo
                    Case "TIPODITTABASE"
                        strParametri.TipoDittaBase = CType(p.Split("=")(1), Integer)
                    Case "ESCLVERDUPLICHE"
                        ' CType from String to Boolean accepts True/False text or numeric text,
                        ' where 0 is False and any other number True. Anything else throws and
                        ' stops the parse.
                        strParametri.EsclVerDupliche = CType(p.Split("=")(1), Boolean)
                    Case "UFFICIALE"
                        strParametri.Ufficiale = CType(p.Split("=")(1), Boolean)
                    Case "NUMINIZIALE"
                        strParametri.NumIniziale = CType(p.Split("=")(1), Integer)
                    Case "DATASTAMPA"
                        strParametri.DataStampa = p.Split("=")(1)
                    Case "PAGAPRES"
                        strParametri.PagaPres = CType(p.Split("=")(1), Integer)
                    Case "SEQUENZA"
                        strParametri.Sequenza = CType(p.Split("=")(1), Integer)
                    Case "PERI"
                        strParametri.Peri = p.Split("=")(1)
                    Case "NOELABORATI"
                        strParametri.NoElaborati = CType(p.Split("=")(1), Boolean)
                    Case "TIPOSTAMPA"
                        strParametri.TipoStampa = CType(p.Split("=")(1), Integer)
                    ' 18/11/2019
                    Case "TIPOCED"
                        strParametri.TipoCed = p.Split("=")(1)
                    ' 10/02/2020
                    Case "NOMEMORIZULTIMONUM"
                        strParametri.NoMemorizUltimoNum = CType(p.Split("=")(1), Boolean)
                    ' 15/01/2021
                    Case "NUMERAZMANUALE"
                        strParametri.NumerazManuale = CType(p.Split("=")(1), Boolean)
                    ' 30/11/2020
                    Case "ELENCOTAB"
                        strParametri.ElencoTab = CType(p.Split("=")(1), Integer)
                    Case "TIPOARCHIVIO"
                        strParametri.TipoArchivio = CType(p.Split("=")(1), Integer)
                    Case "STAMPATOT"
                        strParametri.stampaTotali = CType(p.Split("=")(1), Boolean)
                    Case "STAMPACONT"
                        strParametri.stampaCont = CType(p.Split("=")(1), Boolean)
                    Case "STAMPANOTNULL"
                        strParametri.stampaNotNull = CType(p.Split("=")(1), Boolean)
                    Case "QUALIFICA"
                        strParametri.qualifica = CType(p.Split("=")(1), Boolean)
                    Case "SALTOPAGINA"
                        strParametri.saltoPagina = CType(p.Split("=")(1), Boolean)
                    Case "NCOLONNE"
                        strParametri.ncolonne = CType(p.Split("=")(1), Integer)
                    Case "TITOLO"
                        strParametri.titolo = p.Split("=")(1)
                    Case "PERIODO"
                        strParametri.Periodo = p.Split("=")(1)
                        ' Periodo is read as yyyyMM, so "202403" becomes the text "01/03/2024",
                        ' the first day of the month. CDate reads it with the current culture,
                        ' which must be day-first for it to mean 1 March. A Periodo shorter than
                        ' six characters throws.
                        If Attivita = 10 Then
                            strParametri.PeriodoUniEMENS = CDate("01/" & strParametri.Periodo.Substring(4, 2) & "/" & strParametri.Periodo.Substring(0, 4))
                        End If
                    ' INTEGRAZIONE UNIEMENS
                    Case "FILTRO1"
                        strParametri.filtro1 = p.Split("=")(1)
                    Case "FILTRO2"
                        strParametri.filtro2 = p.Split("=")(1)
                    Case "FILTRO3"
                        strParametri.filtro3 = p.Split("=")(1)
                    Case "FILTRO4"
                        strParametri.filtro4 = p.Split("=")(1)
                    ' 21/11/2020
                    Case "TIPOFILE"
                        ' The value goes through CInt before landing in a String field, so "07" is
                        ' stored as "7" and non-numeric text fails the parse.
                        strParametri.TipoFile = CInt(p.Split("=")(1))
                    ' 20/01/2021
                    Case "AZZERA"
                        strParametri.Azzera = CType(p.Split("=")(1), Boolean)
                    Case "COPIAELAB"
                        strParametri.copiaElab = CType(p.Split("=")(1), Boolean)
                    ' 28/01/2021
                    Case "EROGD"
                        strParametri.ErogD = p.Split("=")(1)
                    Case "ARCHIVIOD"
                        strParametri.ArchivioD = p.Split("=")(1)
                    Case "ARCHIVIOO"
                        strParametri.ArchivioO = p.Split("=")(1)
                    ' 08/04/2024
                    Case "REBUILD"
                        strParametri.Rebuild = CType(p.Split("=")(1), Boolean)
                    ' RFC 25464 02/04/2024
                    Case "TIPODENUNCIA"
                        strParametri.TipoDenuncia = p.Split("=")(1)
                    Case "DESTINAZIONE"
                        strParametri.Destinazione = p.Split("=")(1)
                    Case "INIZIOPREGRESSO"
                        strParametri.InizioPregresso = p.Split("=")(1)
                    Case "FINEPREGRESSO"
                        strParametri.FinePregresso = p.Split("=")(1)
                    ' 26/01/2023 18025
                    Case "ESCLENPALS"
                        strParametri.EsclEnpals = CType(p.Split("=")(1), Boolean)
                    Case "TIPOXML"
                        strParametri.TipoXML = CType(p.Split("=")(1), Integer)
                End Select
            Next
        Catch ex As Exception
            ' Any exception from any case lands here: the whole parameter string is logged and the
            ' function reports False.
            ParsaParametri = False
            RegistraErrore("ParsaParametri - param:" & param, "clsChiamata")
        End Try
    End Function

End Class
