' Writes one payroll record into an XML file for the payroll portal and reads archive settings
' from the A_TBConf configuration table. CreaXML deletes any previous file, opens the shared
' Writer and writes the ZalberixPagDataset root. CreaXMLLUL then opens its own connection, looks
' up the employer by CodErogante and the employee by CodErogante and CodDipendente, writes one
' EsportazioneZalberixPag record and closes the Writer. Each CreaXML call therefore pairs with one
' CreaXMLLUL call. PercorsoPDF and NomeArchivio query through m_Connection, which CreaXMLLUL
' replaces.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Text

''' <summary>
''' Builds the XML export for the payroll portal. CreaXML must run before CreaXMLLUL, because
''' CreaXML creates the Writer that CreaXMLLUL writes into and then closes, ending the file.
''' </summary>
Public Class clsArchiviazioneZalberixData

    Private m_ElencoEroganti As String
    Private m_ElencoPercipienti As String
    Private m_TipoRicerca As Integer
    Private m_PeriodoDal As String
    Private m_PeriodoAl As String
    Private m_TipoDocumento As String
    'visualizza dichiarazioni in fase Erogante
    Private m_EscludiErog As Boolean
    Private m_Raccoglitore As String
    ''' <summary>
    ''' Shared by the configuration properties and CreaXMLLUL; it starts without a connection
    ''' string, and each CreaXMLLUL call replaces it with one built from its argument, so the
    ''' properties read from whatever database CreaXMLLUL last pointed to.
    ''' </summary>
    Private m_Connection As New SqlConnection
    ''' <summary>
    ''' Created by CreaXML and closed by CreaXMLLUL; between those calls the root element stays open
    ''' and the file stays locked by the writer.
    ''' </summary>
    Private Writer As System.Xml.XmlTextWriter

    Public ReadOnly Property PercorsoPDF() As String
        Get
            Dim rs As SqlDataReader = Nothing
            Dim Percorso As String = ""
            ' Only the first matching row is read; a missing key or a blank value leaves Percorso
            ' empty, and the property then returns an empty string.
            EseguiSQLRS("SELECT Valore FROM A_TBConf WHERE Chiave = 'ServerArchDoc'", rs, m_Connection)
            rs.Read()
            If rs.HasRows Then
                Percorso = Nz(rs("valore"), "", True)
            End If
            rs.Close()
            If Percorso <> "" Then
                ' Example: a stored value of srv01 gives \\srv01\raccoglitori-xml_wf\allegati\,
                ' ending in a backslash so a file name can be appended directly.
                Percorso = "\\" & Percorso & "\raccoglitori-xml_wf\allegati\"
            End If
            Return Percorso
        End Get
    End Property

    Public ReadOnly Property NomeArchivio() As String
        Get
            Dim rs As SqlDataReader = Nothing
            Dim _NomeArchivio As String = ""
            ' Same lookup as PercorsoPDF but for the NomeArchivio key; returns the trimmed value,
            ' or an empty string when the key is absent.
            EseguiSQLRS("SELECT Valore FROM A_TBConf WHERE Chiave = 'NomeArchivio'", rs, m_Connection)
            rs.Read()
            If rs.HasRows Then
                _NomeArchivio = Nz(rs("valore"), "", True)
            End If
            rs.Close()
            Return _NomeArchivio
        End Get
    End Property

    Public Property EscludiErog() As Boolean
        Get
            Return m_EscludiErog
        End Get
        Set(ByVal Value As Boolean)
            m_EscludiErog = Value
        End Set
    End Property

    Public Property Raccoglitore() As String
        Get
            Return m_Raccoglitore
        End Get
        Set(ByVal Value As String)
            m_Raccoglitore = Value
        End Set
    End Property

    Public Property ElencoErog() As String
        Get
            Return m_ElencoEroganti
        End Get
        Set(ByVal Value As String)
            m_ElencoEroganti = Value
        End Set
    End Property

    Public Property ElencoPerc() As String
        Get
            Return m_ElencoPercipienti
        End Get
        Set(ByVal Value As String)
            m_ElencoPercipienti = Value
        End Set
    End Property

    Public Property TipoRicerca() As Integer
        Get
            Return m_TipoRicerca
        End Get
        Set(ByVal value As Integer)
            m_TipoRicerca = value
        End Set
    End Property

    Public Property PeriodoDal() As String
        Get
            Return m_PeriodoDal
        End Get
        Set(ByVal Value As String)
            m_PeriodoDal = Value
        End Set
    End Property

    Public Property PeriodoAl() As String
        Get
            Return m_PeriodoAl
        End Get
        Set(ByVal Value As String)
            m_PeriodoAl = Value
        End Set
    End Property

    Public Property TipoDocumento() As String
        Get
            Return m_TipoDocumento
        End Get
        Set(ByVal Value As String)
            m_TipoDocumento = Value
        End Set
    End Property

    Public Sub CreaXML(nomefile As String)
        ' Removes a file left by an earlier run before the writer creates it again.
        If Dir(nomefile) <> "" Then Kill(nomefile)
        Writer = New System.Xml.XmlTextWriter(nomefile, System.Text.Encoding.UTF8)

        ' Avvio il documento
        Writer.WriteStartDocument(True)

        ' Formattazione XML di output
        Writer.Formatting = System.Xml.Formatting.Indented

        ' Indentazione
        Writer.Indentation = 2

        ' XML root
        Writer.WriteStartElement("ZalberixPagDataset")
    End Sub


    Public Sub CreaXMLLUL(connectionString As String, CodErogante As Integer, CodDipendente As Integer, Mese As String, Anno As String, Tipo As String, Ufficiale As Integer, nomefile As String)
        Dim rags As String = ""
        Dim picf As String = ""
        Dim nome As String = ""
        Dim cogn As String = ""
        Dim codcfPerc As String = ""
        Dim rsConn As SqlDataReader = Nothing

        Try
            ' Every call replaces the shared connection, so the configuration properties read from
            ' this database afterwards.
            m_Connection = New SqlConnection(connectionString)
            ' One record element per call, closed again just before the writer is closed.
            Writer.WriteStartElement("EsportazioneZalberixPag")

            ' If no employer row matches, rags and picf stay empty and the elements below are
            ' still written, with empty text.
            EseguiSQLRS("SELECT Rags, Picf FROM G_AnaErog WHERE CodErogante = " & CodErogante, rsConn, m_Connection)
            rsConn.Read()
            If rsConn.HasRows Then
                rags = Nz(rsConn("Rags"), "", True)
                picf = Nz(rsConn("Picf"), "", True)
            End If
            ' Closed before the next query because EseguiSQLRS reuses and reopens the same
            ' connection.
            rsConn.Close()

            EseguiSQLRS("SELECT Cogd, Nomd, Cofi FROM Z_AnaDP WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDipendente, rsConn, m_Connection)
            rsConn.Read()
            If rsConn.HasRows Then
                nome = Nz(rsConn("Nomd"), "", True)
                cogn = Nz(rsConn("Cogd"), "", True)
                codcfPerc = Nz(rsConn("Cofi"), "", True)
            End If
            rsConn.Close()

            ' The studio and credential elements are always written empty.
            Writer.WriteStartElement("IDStudio") : Writer.WriteString("") : Writer.WriteEndElement()
            Writer.WriteStartElement("RagioneSociale") : Writer.WriteString(rags) : Writer.WriteEndElement()
            Writer.WriteStartElement("CFErogante") : Writer.WriteString(picf) : Writer.WriteEndElement()
            Writer.WriteStartElement("PasswordErogante") : Writer.WriteString("") : Writer.WriteEndElement()
            Writer.WriteStartElement("Nome") : Writer.WriteString(nome) : Writer.WriteEndElement()
            Writer.WriteStartElement("Cognome") : Writer.WriteString(cogn) : Writer.WriteEndElement()
            Writer.WriteStartElement("CFPerc") : Writer.WriteString(codcfPerc) : Writer.WriteEndElement()
            Writer.WriteStartElement("Mese") : Writer.WriteString(Mese) : Writer.WriteEndElement()
            Writer.WriteStartElement("Anno") : Writer.WriteString(Anno) : Writer.WriteEndElement()
            Writer.WriteStartElement("Tipo") : Writer.WriteString(Tipo) : Writer.WriteEndElement()
            ' Ufficiale is an Integer passed to WriteString, so it is written as its text form;
            ' for example, 1 becomes "1".
            Writer.WriteStartElement("Ufficiale") : Writer.WriteString(Ufficiale) : Writer.WriteEndElement()
            ' Example: nomefile C:\Out\cedolino gives cedolino.pdf; the element records only the
            ' file name, without the folder.
            Writer.WriteStartElement("NomeFile") : Writer.WriteString(IO.Path.GetFileName(nomefile & ".pdf")) : Writer.WriteEndElement()
            Writer.WriteStartElement("LoginPerc") : Writer.WriteString("") : Writer.WriteEndElement()
            Writer.WriteStartElement("PasswordPerc") : Writer.WriteString("") : Writer.WriteEndElement()

            Writer.WriteEndElement()
            ' Closing ends the file. A second CreaXMLLUL call without a new CreaXML finds the
            ' writer closed, and the failure lands in the message box below.
            Writer.Close()

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, and execution continues so the
            ' connection is still closed.
            MsgBox(ex.Message & " in CreaXMLLUL of clsArchiviazioneZalberixData", MsgBoxStyle.Exclamation)
        End Try
        ' Runs after both success and failure.
        m_Connection.Close()

    End Sub

End Class
