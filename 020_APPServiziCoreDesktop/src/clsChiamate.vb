' Wraps one queued server call record: the constructor copies its fields from a
' Models.YChiamateServer, unpacks its "&"-separated KEY=value parameter string into the
' T_Parametri structure, and looks up the user's name. After construction the class is read
' through its properties. Only Stato, Priorita, FileArch, Destinazione and Origine keep values
' assigned through their setters; every other property returns what the constructor stored.
' Parsing depends on TipoAttivita already being set, which fixes the order of steps in the
' constructor.
Imports EvmeLin

Public Class clsChiamate
    ''' <summary>
    ''' Per-call state filled by the constructor; FileArch, Destinazione and Origine are never
    ''' filled there, so they keep their type defaults (0 or Nothing) until a setter assigns them.
    ''' </summary>
    Dim CodiceSessione As Guid
    Dim IDUtente As Integer
    Dim NomeUtente As String
    Dim Archivio As String
    Dim TipoAttivita As Integer
    Dim Priorita As Integer
    Dim ElencoErog As String
    Dim ElencoPerc As String
    Dim DataInserimento As Date
    Dim Stato As Integer
    Dim FileArch As Byte
    Dim Destinazione As String
    Dim Origine As String

    ''' <summary>
    ''' Filled field by field by ParsaParametri; any key absent from the parameter string leaves its
    ''' member at the default (False, 0, Nothing or the zero Date).
    ''' </summary>
    Private strParametri As T_Parametri
    ''' <summary>
    ''' Each member matches one key recognised by ParsaParametri; values arrive as text and are
    ''' converted implicitly to the member's type on assignment.
    ''' </summary>
    Public Structure T_Parametri
        Public TipoDittaBase As Integer
        Public EsclVerDupliche As Boolean
        Public Ufficiale As Boolean
        Public NumIniziale As Integer
        Public DataStampa As String
        Public VisModPaga As Boolean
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
        Public Azzera As Boolean
        Public copiaElab As Boolean
        Public ErogD As String
        Public ArchivioD As String
        Public ArchivioO As String
        Public Rebuild As Boolean
        Public TipoDenuncia As String
        Public Destinazione As String
        Public InizioPregresso As String
        Public FinePregresso As String
        Public EsclEnpals As Boolean
        Public TipoXML As Integer
        Public PeriodoUniEMENS As Date
        Public EscludiDMU As Boolean
    End Structure
    ''' <summary>
    ''' Returns a copy of the structure, since it is a value type, so changing members on the
    ''' returned value does not alter the stored parameters.
    ''' </summary>
    Public Property p_Parametri As T_Parametri
        Get
            Return strParametri
        End Get
        Set(ByVal Value As T_Parametri)
        End Set
    End Property
    Public Property p_CodiceSessione As Guid
        Get
            Return CodiceSessione
        End Get
        Set(ByVal Value As Guid)
        End Set
    End Property

    Public Property p_IDUtente As Integer
        Get
            Return IDUtente
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property p_NomeUtente As String
        Get
            Return NomeUtente
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property p_Archivio As String
        Get
            Return Archivio
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property p_Attivita As Integer
        Get
            Return TipoAttivita
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property p_ElencoErog As String
        Get
            Return ElencoErog
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property p_ElencoPerc As String
        Get
            Return ElencoPerc
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property p_DataInserimento As Date
        Get
            Return DataInserimento
        End Get
        Set(ByVal Value As Date)
        End Set
    End Property

    ''' <summary>
    ''' Stato and the four properties after it are the only ones whose setters store the value.
    ''' </summary>
    Public Property p_Stato As Integer
        Get
            Return Stato
        End Get
        Set(ByVal Value As Integer)
            Stato = Value
        End Set
    End Property

    Public Property p_Priorita As Integer
        Get
            Return Priorita
        End Get
        Set(ByVal Value As Integer)
            Priorita = Value
        End Set
    End Property

    Public Property p_FileArch As Byte
        Get
            Return FileArch
        End Get
        Set(ByVal Value As Byte)
            FileArch = Value
        End Set
    End Property

    Public Property p_Destinazione As String
        Get
            Return Destinazione
        End Get
        Set(ByVal Value As String)
            Destinazione = Value
        End Set
    End Property

    Public Property p_Origine As String
        Get
            Return Origine
        End Get
        Set(ByVal Value As String)
            Origine = Value
        End Set
    End Property

    ''' <summary>
    ''' TipoAttivita must be assigned before ParsaParametri runs, because the PERIODO branch reads
    ''' it; DataInserimento and Stato are set afterwards and are not used by the parser.
    ''' </summary>
    Public Sub New(attivita As Models.YChiamateServer)
        With attivita
            Me.CodiceSessione = .CodiceSessione
            Me.IDUtente = .Idutente
            Me.Archivio = .Archivio
            Me.TipoAttivita = .Attivita
            Me.Priorita = .Priorita
            Me.ElencoErog = .ElencoErog
            Me.ElencoPerc = .ElencoPerc
            ' The Boolean result is not checked here, so a parse that fails midway leaves the
            ' entries before the failure applied and the rest at their defaults.
            ParsaParametri(.Parametri)
            Me.DataInserimento = .DataInserimento
            Me.Stato = .Stato
        End With
        ' Resolved from the numeric user id after the copy, since it is not part of the incoming
        ' record.
        Me.NomeUtente = Utilita.EstraiNomeUtente(Me.IDUtente)
    End Sub

    ''' <summary>
    ''' Returns True when every entry is processed and False when any step throws. Nothing is rolled
    ''' back on failure: for "UFFICIALE=True&amp;NCOLONNE=x&amp;TITOLO=A", Ufficiale becomes True,
    ''' the conversion of "x" to Integer throws, and titolo is never read.
    ''' </summary>
    Private Function ParsaParametri(param As String) As Boolean
        Dim l As Boolean = True
        Dim Chiave As String
        Try
            ' A Nothing parameter string throws here and gives False. An empty string, or a
            ' trailing "&", yields an empty entry whose key matches no case and is skipped.
            Dim param1 As String() = param.Split("&")
            For Each riga As String In param1
                ' An entry with no "=" has no element (1), so the lookup below throws and the rest
                ' of the entries are skipped. Apart from FILTRO1-4, a value that itself contains "="
                ' keeps only the text before its first "=".
                Chiave = riga.Split("=")(0)
                ' Unknown keys are ignored. A key that appears twice keeps the value of its last
                ' occurrence.
                Select Case Chiave
                    Case "TIPODITTABASE"
                        ' The implicit conversion accepts numeric text such as "3". For Boolean
                        ' members, "True"/"False" or a number is accepted, and any non-zero number
                        ' gives True. Other text throws and ends the loop through the Catch.
                        strParametri.TipoDittaBase = riga.Split("=")(1)
                    Case "ESCLVERDUPLICHE"
                        strParametri.EsclVerDupliche = riga.Split("=")(1)
                    Case "UFFICIALE"
                        strParametri.Ufficiale = riga.Split("=")(1)
                    Case "NUMINIZIALE"
                        strParametri.NumIniziale = riga.Split("=")(1)
                    Case "DATASTAMPA"
                        strParametri.DataStampa = riga.Split("=")(1)
                    Case "VISMODPAGA"
                        strParametri.VisModPaga = riga.Split("=")(1)
                    Case "PAGAPRES"
                        strParametri.PagaPres = riga.Split("=")(1)
                    Case "SEQUENZA"
                        strParametri.Sequenza = riga.Split("=")(1)
                    Case "PERI"
                        strParametri.Peri = riga.Split("=")(1)
                    Case "NOELABORATI"
                        strParametri.NoElaborati = riga.Split("=")(1)
                    Case "TIPOSTAMPA"
                        strParametri.TipoStampa = riga.Split("=")(1)
                    Case "TIPOCED"
                        strParametri.TipoCed = riga.Split("=")(1)
                    Case "NOMEMORIZULTIMONUM"
                        strParametri.NoMemorizUltimoNum = riga.Split("=")(1)
                    Case "NUMERAZMANUALE"
                        strParametri.NumerazManuale = riga.Split("=")(1)
                    Case "ELENCOTAB"
                        strParametri.ElencoTab = riga.Split("=")(1)
                    Case "TIPOARCHIVIO"
                        strParametri.TipoArchivio = riga.Split("=")(1)
                    Case "STAMPATOT"
                        strParametri.stampaTotali = riga.Split("=")(1)
                    Case "STAMPACONT"
                        strParametri.stampaCont = riga.Split("=")(1)
                    Case "STAMPANOTNULL"
                        strParametri.stampaNotNull = riga.Split("=")(1)
                    Case "QUALIFICA"
                        strParametri.qualifica = riga.Split("=")(1)
                    Case "SALTOPAGINA"
                        strParametri.saltoPagina = riga.Split("=")(1)
                    Case "NCOLONNE"
                        strParametri.ncolonne = riga.Split("=")(1)
                    Case "TITOLO"
                        strParametri.titolo = riga.Split("=")(1)
                    Case "PERIODO"
                        strParametri.Periodo = riga.Split("=")(1)
                        ' PeriodoUniEMENS is derived only for activity type 10, and only if
                        ' TipoAttivita is already set when PERIODO is read. Periodo is expected as
                        ' year then month: "202403" gives "01/03/2024", which is converted to Date
                        ' using the current culture. A Periodo shorter than six characters makes
                        ' Substring throw.
                        If TipoAttivita = 10 Then
                            strParametri.PeriodoUniEMENS = "01/" + strParametri.Periodo.Substring(4, 2) + "/" + strParametri.Periodo.Substring(0, 4)
                        End If
                    Case "FILTRO1"
                        ' The limit of 2 splits only at the first "=", so "FILTRO1=CAMPO=5" stores
                        ' "CAMPO=5" intact.
                        strParametri.filtro1 = riga.Split(New Char() {"="c}, 2)(1)
                    Case "FILTRO2"
                        strParametri.filtro2 = riga.Split(New Char() {"="c}, 2)(1)
                    Case "FILTRO3"
                        strParametri.filtro3 = riga.Split(New Char() {"="c}, 2)(1)
                    Case "FILTRO4"
                        strParametri.filtro4 = riga.Split(New Char() {"="c}, 2)(1)
                    Case "TIPOFILE"
                        ' The text is first converted to Integer and then stored back as a string,
                        ' so "07" becomes "7" and non-numeric text throws.
                        strParametri.TipoFile = CInt(riga.Split("=")(1))
                    Case "AZZERA"
                        strParametri.Azzera = riga.Split("=")(1)
                    Case "COPIAELAB"
                        strParametri.copiaElab = riga.Split("=")(1)
                    Case "EROGD"
                        strParametri.ErogD = riga.Split("=")(1)
                    Case "ARCHIVIOD"
                        strParametri.ArchivioD = riga.Split("=")(1)
                    Case "ARCHIVIOO"
                        strParametri.ArchivioO = riga.Split("=")(1)
                    Case "REBUILD"
                        strParametri.Rebuild = riga.Split("=")(1)
                    Case "TIPODENUNCIA"
                        strParametri.TipoDenuncia = riga.Split("=")(1)
                    Case "DESTINAZIONE"
                        strParametri.Destinazione = riga.Split("=")(1)
                    Case "INIZIOPREGRESSO"
                        strParametri.InizioPregresso = riga.Split("=")(1)
                    Case "FINEPREGRESSO"
                        strParametri.FinePregresso = riga.Split("=")(1)
                    Case "ESCLENPALS"
                        strParametri.EsclEnpals = riga.Split("=")(1)
                    Case "TIPOXML"
                        strParametri.TipoXML = riga.Split("=")(1)
                    Case "ESCLUDIDMU"
                        strParametri.EscludiDMU = riga.Split("=")(1)
                End Select
            Next
        Catch ex As Exception
            ' Every exception ends up here, from a missing "=", a failed conversion, a short
            ' Periodo or a Nothing input, and each one stops processing of the remaining entries.
            l = False
        End Try
        Return l
    End Function

End Class
