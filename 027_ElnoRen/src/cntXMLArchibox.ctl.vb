' Builds ArchiBox indexing XML files for printed PDF documents, inside a Windows Forms user
' control exposed to COM hosts. The host first sets the public properties: connection strings,
' codes, period, file name, archive name and template folder. It then calls one of the Crea
' methods. Each Crea method reads rows through the SqlDataReader helpers into a
' T_ArchiboxContainer, loads an XML template into a DataSet, fills its Operation, Field and File
' rows, and writes the result to an input folder on the server named by the ServerArchDoc key.
' CreaDatasetXML and CreaXMLPDFLibroUnico instead collect rows over several calls and write them
' once. The rest adapts the control to COM hosts: registration, focus and validation forwarding,
' colour conversion and connection disposal.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Microsoft.InteropFormTools
Imports System.Data.SqlClient
Imports System.Xml

<ComClass(cntXMLArchibox.ClassId, cntXMLArchibox.InterfaceId, cntXMLArchibox.EventsId)> _
Partial Public Class cntXMLArchibox
    Inherits UserControl
    '-------Codice del controllo
    'User Componet for Archibox

    'Parametri per eseguire la stampa

    Private m_IDUtente As Integer            'HRichNET su Z_ConnessioniThinClient, identifica la connessione al programma
    ''' <summary>
    ''' Concatenated into the WHERE clause of every Crea query and formatted to three digits as the
    ''' prefix of the CreaXMLPDFLibroUnico file name.
    ''' </summary>
    Private m_CodErogante As Integer
    Private m_CodDipendente As Integer
    ''' <summary>
    ''' CreaXML branches on this value. CE, CP and RP select Modello 1 rows and PR selects Modello
    ''' 2. Any other value adds no Modello filter, leaves CodFiscErg and CodFisPerc unset and leaves
    ''' the File description as the template has it.
    ''' </summary>
    Private m_TipoDocumento As String        'CE, CP, PR o RP
    ''' <summary>
    ''' Used bare, plus EstensioneXML, as the output XML name. CreaXML, CreaXMLF24 and
    ''' CreaXMLTabPers append ".pdf" to it for the File row; CreaXMLGraffettaF24 uses it as given.
    ''' </summary>
    Private m_NomeFile As String             'Nome del file PDF con la sequenzialità
    ''' <summary>
    ''' Parsed by character position with two layouts. CreaXML takes the month from characters 4-5
    ''' and the year from the last four; the other Crea methods take the year from the first four
    ''' and the month from the last two. Text that gives no number at those positions makes CLng
    ''' throw, which the method's Catch reports.
    ''' </summary>
    Private m_Periodo As String
    ''' <summary>
    ''' Copied into the Archive column of the template's Operation row; GraffettaF24 copies it into
    ''' two Operation rows.
    ''' </summary>
    Private m_NomeArchivio As String         'Nome della cartella su Database Archibox (campo Archive del database)
    Private m_IDStudio As String
    Private m_Utente As String
    Private m_Titolo As String          '  Annex Buste Paga
    ''' <summary>
    ''' Held as Long but written here only through the Integer CodTab property, so the CInt
    ''' conversions on read stay in range.
    ''' </summary>
    Private m_CodTab As Long            'IDTabella Annex Buste Paga
    ''' <summary>
    ''' Written to the CONTABILE field as 1 for True and 0 for False.
    ''' </summary>
    Private m_Contabile As Boolean      'Item Contabile Annex

    ''' <summary>
    ''' Appended to every XML file name the control writes.
    ''' </summary>
    Private Const EstensioneXML As String = ".xml"

    ''' <summary>
    ''' Holds one document's index values between the database read and the template fill. Each Crea
    ''' method declares its own local copy, so nothing carries over between calls. Members a method
    ''' does not assign keep their defaults: Nothing for strings, 0 for numbers, False for
    ''' Contabile.
    ''' </summary>
    Private Structure T_ArchiboxContainer
        Dim IDStudio As String
        Dim CodErg As Long
        Dim RagSocErg As String
        Dim CodFiscErg As String
        Dim CodPerc As Long
        Dim NomePerc As String
        Dim CognomePerc As String
        Dim CodFisPerc As String
        Dim Mese As Long
        Dim Anno As Long
        Dim NRUfficiale As Long
        Dim TPDoc As String
        Dim NomeFile As String
        Dim Utente As String
        Dim Titolo As String
        Dim CodTab As Integer
        Dim Contabile As Boolean
    End Structure

    Public Property Utente() As String
        Get
            Return m_Utente
        End Get
        Set(ByVal value As String)
            m_Utente = value
        End Set
    End Property

    Public Property IDUtente() As Integer
        Get
            Return m_IDUtente
        End Get
        Set(ByVal value As Integer)
            m_IDUtente = value
        End Set
    End Property

    Public Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal value As Integer)
            m_CodErogante = value
        End Set
    End Property

    Public Property CodDipendente() As Integer
        Get
            Return m_CodDipendente
        End Get
        Set(ByVal value As Integer)
            m_CodDipendente = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Long field m_CodTab as an Integer; CreaXMLTabPers writes it to CODTAB and to the
    ''' File description.
    ''' </summary>
    Public Property CodTab() As Integer
        Get
            Return CInt(m_CodTab)
        End Get
        Set(ByVal value As Integer)
            m_CodTab = value
        End Set
    End Property

    Public Property Titolo() As String
        Get
            Return m_Titolo
        End Get
        Set(ByVal value As String)
            m_Titolo = value
        End Set
    End Property

    Public Property TipoDocumento() As String
        Get
            Return m_TipoDocumento
        End Get
        Set(ByVal value As String)
            m_TipoDocumento = value
        End Set
    End Property

    Public Property NomeFile() As String
        Get
            Return m_NomeFile
        End Get
        Set(ByVal value As String)
            m_NomeFile = value
        End Set
    End Property

    Public Property Periodo() As String
        Get
            Return m_Periodo
        End Get
        Set(ByVal value As String)
            m_Periodo = value
        End Set
    End Property

    Public Property NomeArchivio() As String
        Get
            Return m_NomeArchivio
        End Get
        Set(ByVal value As String)
            m_NomeArchivio = value
        End Set
    End Property

    Private m_ConnString As String
    Private m_ConnStringGEN As String
    Private m_ALAPAGPLUSPath As String
    ''' <summary>
    ''' Both are closed and replaced by a freshly opened connection at the start of every Crea
    ''' method. They become Nothing when opening fails. EseguiSQL and EseguiSQLGEN run their
    ''' commands on them, and the Disposed handler releases them.
    ''' </summary>
    Private GlobERO As New SqlConnection  'Connessione allo studio
    Private GlobGEN As New SqlConnection  'Connessione a DBGEN

    ''' <summary>
    ''' Studio-database connection string, used by ImpostaConnOleDb and by every reader EseguiSQLRS
    ''' opens.
    ''' </summary>
    Public Property ImpostaConnectionString() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    ''' <summary>
    ''' Connection string for the GEN database, used by ImpostaConnOleDbGEN and EseguiSQLRSGEN. That
    ''' reader path serves the W_TmpStampa rows and the A_TBConf ServerArchDoc lookup.
    ''' </summary>
    Public Property ImpostaConnectionStringGEN() As String
        Get
            Return m_ConnStringGEN
        End Get
        Set(ByVal value As String)
            m_ConnStringGEN = value
        End Set
    End Property

    Public Property IDStudio() As String
        Get
            Return m_IDStudio
        End Get
        Set(ByVal value As String)
            m_IDStudio = value
        End Set
    End Property

    ''' <summary>
    ''' Root folder; each Crea method reads its template from the \modelli\archiviazione\ subfolder
    ''' under it.
    ''' </summary>
    Public Property ALAPAGPLUSPath() As String
        Get
            Return m_ALAPAGPLUSPath
        End Get
        Set(ByVal value As String)
            m_ALAPAGPLUSPath = value
        End Set
    End Property

    Public Property Contabile() As Boolean
        Get
            Return m_Contabile
        End Get
        Set(ByVal value As Boolean)
            m_Contabile = value
        End Set
    End Property


#Region "COM GUIDs"
    ''' <summary>
    ''' The ComClass attribute uses these three values as the fixed COM identities of the class, its
    ''' interface and its events. Changing them detaches clients already built against the
    ''' registered control.
    ''' </summary>
    Public Const ClassId As String = "b32703a6-b1eb-4042-ae62-5e8debd35a7e"
    Public Const InterfaceId As String = "b642f80c-35ea-4508-913a-8657809ac030"
    Public Const EventsId As String = "5779e541-32b3-479c-b73e-0f55964372c5"
#End Region

    ''' <summary>
    ''' Runs when the assembly is registered for COM and hands the type to the Interop Forms
    ''' Toolkit, which adds the ActiveX control registration; Unregister removes it the same way.
    ''' </summary>
    <ComRegisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction(), EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#Region "UserControl Events"
    ''' <summary>
    ''' Redeclared with Shadows and no arguments so that COM clients receive the clicks through the
    ''' events interface; each handler below raises it from the base event.
    ''' </summary>
    Public Shadows Event Click()
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    Public Shadows Event DblClick()
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region
#Region "Property hiding"
    ''' <summary>
    ''' Visible and Enabled are redeclared in this class so they appear on the generated COM
    ''' interface; both only pass through to the base control.
    ''' </summary>
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

#End Region
#Region "OLE_COLOR Properties - Get/Set Handlers"
    ''' <summary>
    ''' COM hosts pass colours as OLE_COLOR integers. These getters and setters convert both ways to
    ''' the Color values the base control stores.
    ''' </summary>
    Public Property ForegroundColor() As Int32
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Int32)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
    Public Property BackgroundColor() As Int32
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Int32)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property
#End Region
#Region "BackgroundImage Property"
    ''' <summary>
    ''' The getter always returns Nothing. The setter shows a notice for any non-Nothing image and
    ''' then clears the base image either way.
    ''' </summary>
    Public Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If value IsNot Nothing Then MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            MyBase.BackgroundImage = Nothing
        End Set
    End Property
#End Region
#Region "Methods hiding"
    ''' <summary>
    ''' Declared here only so Refresh is a member of this class; it does nothing beyond the base
    ''' call.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region
#Region "LostFocus Event Handler - Control Validation Handlers"
    ''' <summary>
    ''' Leaving focus is handed to the toolkit helper so the host sees the control lose focus.
    ''' </summary>
    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    ''' <summary>
    ''' Runs OnCreateControl directly after InitializeComponent, at construction time.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        OnCreateControl()
    End Sub

    ''' <summary>
    ''' Maps raw window messages to focus events and disposal, because a COM host may not drive the
    ''' managed Enter logic itself. The LinkDemand requires unmanaged-code permission from callers.
    ''' </summary>
    <System.Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
   Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_SETFOCUS As Int32 = &H7
        Const WM_DESTROY As Integer = &H2

        Const WM_PARENTNOTIFY As Int32 = &H210
        Const WM_LBUTTONDOWN As Int32 = &H201
        Const WM_RBUTTONDOWN As Int32 = &H204

        ' Direct keyboard focus raises Enter at once.
        If m.Msg = WM_SETFOCUS Then
            Me.OnEnter(New System.EventArgs)
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso _
            (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            ' A mouse press on a child arrives as a parent notification. Enter is raised only when
            ' focus was outside the control, so clicks between the control's own children raise
            ' nothing.
            If Not Me.ContainsFocus Then
                'the focus has moved in from another container
                Me.OnEnter(New System.EventArgs)
            End If
        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then
            ' The window is being destroyed by the host. The IsDisposed and Disposing checks keep
            ' Dispose from running twice or re-entering while it is already in progress.
            Me.Dispose()
        End If

        ' Runs for every message, including the ones handled above, so default processing is never
        ' skipped.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Each child control added gets ValidationHandler attached, so focus leaving the whole control
    ''' can trigger validation.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Runs the Leave and Validating sequence when focus moves out of the control as a whole, which
    ''' the COM host does not do for it.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus still inside, for example moving between two children, means the user has not left
        ' the control, so nothing is raised.
        If Me.ContainsFocus Then Return

        Me.OnLeave(e)

        ' With CausesValidation off, only Leave is raised.
        If Me.CausesValidation Then
            Dim args As New CancelEventArgs
            Me.OnValidating(args)
            ' A cancelled Validating puts focus back on the active child, so the user cannot leave
            ' with invalid input. Otherwise Validated follows.
            If args.Cancel AndAlso Me.ActiveControl IsNot Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Writes the index XML for a payslip-type document (CE, CP, PR or RP) from the host's
    ''' temporary print rows, using the Cedolino.xml template. The employee's name comes from
    ''' Z_AnaDP in the studio database. Errors are shown in one message box and the method returns
    ''' without writing.
    ''' </summary>
    Public Sub CreaXML()
        Dim ds1 As New DataSet
        Dim strSQL As String

        'CHIUSURA PROGRAMMA
        strSQL = "SELECT * FROM W_TmpStampa WHERE IDUtente = " & m_IDUtente
        ' The document type picks the print model. Types outside these four leave the query
        ' without a Modello condition.
        Select Case m_TipoDocumento
            Case "CE", "CP", "RP"
                strSQL &= " AND Modello = 1"
            Case "PR"
                strSQL &= " AND Modello = 2"
        End Select
        ' Values are joined straight into the SQL text; they are Integer fields, so each
        ' contributes only digits and possibly a minus sign.
        strSQL &= " AND CodErogante = " & m_CodErogante
        strSQL &= " AND CodDipendente = " & m_CodDipendente
        Try
            ' Replaces both shared connections with newly opened ones on every call. A failed open
            ' shows its own message and leaves the field Nothing, which the next call's IsNot
            ' Nothing check tolerates.
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()
            If GlobGEN IsNot Nothing Then GlobGEN.Close()
            GlobGEN = ImpostaConnOleDbGEN()

            Dim rsStampa As SqlDataReader
            Dim rsTmpAppoggio As SqlDataReader
            Dim T_AB As T_ArchiboxContainer
            Dim XMLFileName As String
            Dim i As Integer
            Dim Mese As Long
            Dim Anno As Long

            ' The printed rows come from W_TmpStampa through a GEN reader that has its own
            ' connection.
            EseguiSQLRSGEN(strSQL, rsStampa)
            ' Each pass overwrites T_AB, so the written XML carries the values of the last row
            ' read. With no rows T_AB keeps its defaults and the file is still written.
            While rsStampa.Read

                ' For a ten-character period laid out as two digits, separator, two digits,
                ' separator and four digits, this yields the middle pair as the month and the last
                ' four as the year.
                Mese = CLng(Mid(m_Periodo, 4, 2))               'leggo direttamente il mese stampato
                Anno = CLng(Microsoft.VisualBasic.Right(m_Periodo, 4))    'e l'anno
                'Gestione Mese e NrUfficiale
                'Inizio e preparo le variabili che servono per l'archiviazione
                T_AB.IDStudio = m_IDStudio

                'Elaboro i valori

                T_AB.CodErg = CLng(rsStampa("CodErogante"))
                ' Nz turns a DBNull column into an empty string before it is stored in a String
                ' member.
                T_AB.RagSocErg = Nz(rsStampa("TMP002"), "")
                ' The two print models keep the employer's fiscal code in different temporary
                ' columns: TMP004 for model 1 and TMP003 for model 2.
                Select Case m_TipoDocumento
                    Case "CE", "CP", "RP"
                        T_AB.CodFiscErg = Nz(rsStampa("TMP004"), "")
                    Case "PR"
                        T_AB.CodFiscErg = Nz(rsStampa("TMP003"), "")
                End Select

                ' RP rows carry no employee, so the lookup is skipped and the three employee
                ' fields get "." placeholders in the Else branch.
                If m_TipoDocumento <> "RP" Then
                    T_AB.CodPerc = CLng(rsStampa("CodDipendente"))

                    ' rsStampa is still open on GlobGEN, so this lookup goes through GlobERO. An
                    ' SqlConnection allows only one open reader, so rsTmpAppoggio must be closed
                    ' at the end of each pass before the next ExecuteReader on GlobERO.
                    EseguiSQLRS("SELECT Cogd, Nomd, CodErogante, CodDipendente FROM Z_AnaDP WHERE CodErogante = " & rsStampa("CodErogante") & " AND CodDipendente = " & rsStampa("CodDipendente"), rsTmpAppoggio)
                    ' When Z_AnaDP has no matching employee, NomePerc and CognomePerc keep
                    ' whatever the previous pass or the defaults left.
                    If rsTmpAppoggio.Read Then
                        T_AB.NomePerc = Nz(rsTmpAppoggio("Nomd"), "")
                        T_AB.CognomePerc = Nz(rsTmpAppoggio("Cogd"), "")
                    End If
                    rsTmpAppoggio.Close()

                    ' Only CE, CP and PR reach this point; the employee's fiscal code sits in
                    ' TMP008 for model 1 and TMP007 for model 2.
                    Select Case m_TipoDocumento
                        Case "CE", "CP"
                            T_AB.CodFisPerc = Nz(rsStampa("TMP008"), "")
                        Case "PR"
                            T_AB.CodFisPerc = Nz(rsStampa("TMP007"), "")
                    End Select
                Else
                    T_AB.NomePerc = "."
                    T_AB.CognomePerc = "."
                    T_AB.CodFisPerc = "."
                End If

                T_AB.Mese = Mese
                T_AB.Anno = Anno

                ' The official number is taken from the third character of TMP001 onward when the
                ' text is longer than four characters; for example "XY00042" gives Mid "00042",
                ' which becomes 42. Null or short values give 0.
                If Len(Nz(rsStampa("TMP001"), 0)) > 4 Then
                    T_AB.NRUfficiale = CLng(Mid(rsStampa("TMP001"), 3))
                Else
                    T_AB.NRUfficiale = 0
                End If
                T_AB.TPDoc = m_TipoDocumento
                T_AB.Utente = m_Utente
                ' The File row names the PDF that the XML describes, so ".pdf" is added to the
                ' bare file name.
                T_AB.NomeFile = m_NomeFile & ".pdf"
            End While
            ' Closing the reader also closes its private connection, because EseguiSQLRSGEN opened
            ' it with CloseConnection.
            rsStampa.Close()

            XMLFileName = ""
            ' Only the first A_TBConf row for ServerArchDoc is used; with none, the server part of
            ' the path stays empty.
            EseguiSQLRSGEN("SELECT Valore FROM A_TBConf WHERE Chiave = 'ServerArchDoc'", rsStampa)
            If rsStampa.Read Then
                XMLFileName = Nz(rsStampa("valore"), "")
            End If
            rsStampa.Close()

            ' With a ServerArchDoc value S and NomeFile N the path becomes
            ' \\S\raccoglitori-xml_wf\input\N.xml.
            XMLFileName = "\\" & XMLFileName & "\raccoglitori-xml_wf\input\" & m_NomeFile & EstensioneXML

            'leggo il modello XML su alapagplus
            'SCHEMA
            ds1.ReadXml(m_ALAPAGPLUSPath & "\modelli\archiviazione\Cedolino.xml")

            'SETTO ARCHIVIO PER DEFAULT TRATTO DA MOD
            ds1.Tables("Operation").Rows(0).Item("Archive") = m_NomeArchivio

            '--------INIZIO MODIFICA XML su dataset--------
            For i = 0 To ds1.Tables("Field").Rows.Count - 1
                ' Each template Field row is matched on its FieldId. Rows with an unlisted id keep
                ' the template's value. Missing Operation, Field or File tables make the code
                ' throw, which the Catch reports.
                Select Case ds1.Tables("Field").Rows(i).Item("FieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFiscErg
                    Case "CODPERC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodPerc
                    Case "NOMEPERC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.NomePerc
                    Case "COGNOMEPERC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CognomePerc
                    Case "CODFISPERC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFisPerc
                    Case "MESE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Anno
                    Case "NRUFFICIALE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.NRUfficiale
                    Case "TPDOC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.TPDoc
                    Case "UTENTE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Utente

                End Select
            Next i

            ' The template must have at least one File row; only the first is filled.
            ds1.Tables("File").Rows(0).Item("Name") = T_AB.NomeFile
            ' Maps the type code to the description text ArchiBox shows. Other codes keep the
            ' template's description.
            Select Case T_AB.TPDoc
                Case "CE"
                    ds1.Tables("File").Rows(0).Item("Description") = "CEDOLINO"
                Case "PR"
                    ds1.Tables("File").Rows(0).Item("Description") = "PRESENZE"
                Case "CP"
                    ds1.Tables("File").Rows(0).Item("Description") = "CEDOLINO-PRESENZE"
                Case "RP"
                    ds1.Tables("File").Rows(0).Item("Description") = "RIEPILOGO"
            End Select
            ' Writes the whole DataSet, replacing any existing file of the same name.
            ds1.WriteXml(XMLFileName)


        Catch ex As Exception
            ' Every failure above, including connection, SQL, parsing and file errors, lands here.
            ' Nothing is rethrown, so the caller cannot tell success from failure.
            MsgBox("Errore nella creazione del file XML!" & vbCrLf & "File non archiviato!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Archiviazione ArchiBox")
        End Try

    End Sub


    ''' <summary>
    ''' Writes the index XML for an F24 model from the employer's G_AnaErog row, using the F24.xml
    ''' template. The period is read as year then month, and TPDOC is fixed to "F24".
    ''' </summary>
    Public Sub CreaXMLF24()
        Dim Mese As Long
        Dim Anno As Long
        Dim T_AB As T_ArchiboxContainer

        Dim ds1 As New DataSet
        Dim XMLFileName As String
        Dim strSQL As String
        Dim rs As SqlDataReader
        Dim i As Integer

        ' Employer data is read from the studio database through EseguiSQLRS.
        strSQL = "SELECT * FROM G_AnaErog WHERE CodErogante = " & m_CodErogante


        Try
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()
            If GlobGEN IsNot Nothing Then GlobGEN.Close()
            GlobGEN = ImpostaConnOleDbGEN()

            EseguiSQLRS(strSQL, rs)
            While rs.Read

                ' The period here is year first: the first four characters give the year and the
                ' last two give the month.
                Mese = CLng(Microsoft.VisualBasic.Right(m_Periodo, 2))               'leggo direttamente il mese stampato
                Anno = CLng(Microsoft.VisualBasic.Left(m_Periodo, 4))    'e l'anno

                T_AB.IDStudio = m_IDStudio
                T_AB.CodErg = CLng(rs("CodErogante"))
                T_AB.RagSocErg = Nz(rs("Rags"), "")
                T_AB.CodFiscErg = Nz(rs("Picf"), "")
                T_AB.Mese = Mese
                T_AB.Anno = Anno
                ' The File row names the PDF, so ".pdf" is added here as in CreaXML.
                T_AB.NomeFile = m_NomeFile & ".pdf"
                T_AB.Utente = m_Utente

            End While
            rs.Close()

            XMLFileName = ""
            EseguiSQLRSGEN("SELECT Valore FROM A_TBConf WHERE Chiave = 'ServerArchDoc'", rs)
            If rs.Read Then
                XMLFileName = Nz(rs("valore"), "")
            End If
            rs.Close()

            ' The target path is built the same way as in CreaXML, under the server's input
            ' folder.
            XMLFileName = "\\" & XMLFileName & "\raccoglitori-xml_wf\input\" & m_NomeFile & EstensioneXML

            'leggo il modello XML su alapagplus
            'SCHEMA
            ds1.ReadXml(m_ALAPAGPLUSPath & "\modelli\archiviazione\F24.xml")

            'SETTO ARCHIVIO PER DEFAULT TRATTO DA MOD
            ds1.Tables("Operation").Rows(0).Item("Archive") = m_NomeArchivio

            '--------INIZIO MODIFICA XML su dataset--------
            For i = 0 To ds1.Tables("Field").Rows.Count - 1
                ' Only employer-level fields are filled here; employee fields in the template keep
                ' their template values.
                Select Case ds1.Tables("Field").Rows(i).Item("FieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFiscErg
                    Case "MESE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Anno
                    Case "UTENTE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Utente
                    Case "TPDOC"
                        ' TPDOC is fixed rather than taken from TipoDocumento, so this method
                        ' always files under "F24".
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = "F24"
                End Select
            Next i

            ds1.Tables("File").Rows(0).Item("Name") = T_AB.NomeFile
            ' The description is fixed for every F24 document.
            ds1.Tables("File").Rows(0).Item("Description") = "MODELLO F24"

            ds1.WriteXml(XMLFileName)

        Catch ex As Exception
            MsgBox("Errore nella creazione del file XML!" & vbCrLf & "File non archiviato!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Archiviazione ArchiBox")
        End Try

    End Sub

    ''' <summary>
    ''' Writes the index XML for a custom table document from the employer row, using the
    ''' TABPERS.xml template. It adds the table code, title and accounting flag set on the control
    ''' to the employer fields.
    ''' </summary>
    Public Sub CreaXMLTabPers()
        Dim Mese As Long
        Dim Anno As Long
        Dim T_AB As T_ArchiboxContainer

        Dim ds1 As New DataSet
        Dim XMLFileName As String
        Dim strSQL As String
        Dim rs As SqlDataReader
        Dim i As Integer

        strSQL = "SELECT * FROM G_AnaErog WHERE CodErogante = " & m_CodErogante


        Try
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()
            If GlobGEN IsNot Nothing Then GlobGEN.Close()
            GlobGEN = ImpostaConnOleDbGEN()

            EseguiSQLRS(strSQL, rs)
            While rs.Read
                'Inizio e preparo le variabili che servono per l'archiviazione


                Mese = CLng(Microsoft.VisualBasic.Right(m_Periodo, 2))               'leggo direttamente il mese stampato
                ' The period is year first here, as in CreaXMLF24.
                Anno = CLng(Microsoft.VisualBasic.Left(m_Periodo, 4))    'e l'anno


                T_AB.IDStudio = m_IDStudio
                T_AB.CodErg = CLng(rs("CodErogante"))
                T_AB.RagSocErg = Nz(rs("Rags"), "")
                T_AB.CodFiscErg = Nz(rs("Picf"), "")
                T_AB.Mese = Mese
                T_AB.Anno = Anno
                T_AB.NomeFile = m_NomeFile & ".pdf"
                T_AB.Utente = m_Utente
                ' CodTab, Titolo and Contabile come from the control's properties, not from the
                ' database row.
                T_AB.CodTab = CInt(m_CodTab)
                T_AB.Titolo = m_Titolo
                T_AB.Contabile = m_Contabile

            End While
            rs.Close()

            XMLFileName = ""
            EseguiSQLRSGEN("SELECT Valore FROM A_TBConf WHERE Chiave = 'ServerArchDoc'", rs)
            If rs.Read Then
                XMLFileName = Nz(rs("valore"), "")
            End If
            rs.Close()

            XMLFileName = "\\" & XMLFileName & "\raccoglitori-xml_wf\input\" & m_NomeFile & EstensioneXML

            'leggo il modello XML su alapagplus
            'SCHEMA
            ds1.ReadXml(m_ALAPAGPLUSPath & "\modelli\archiviazione\TABPERS.xml")

            'SETTO ARCHIVIO PER DEFAULT TRATTO DA MOD
            ds1.Tables("Operation").Rows(0).Item("Archive") = m_NomeArchivio

            '--------INIZIO MODIFICA XML su dataset--------
            For i = 0 To ds1.Tables("Field").Rows.Count - 1
                Select Case ds1.Tables("Field").Rows(i).Item("FieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFiscErg
                    Case "MESE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Anno
                    Case "UTENTE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Utente
                    Case "CODTAB"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodTab
                    Case "TITOLO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Titolo
                    Case "CONTABILE"
                        ' The Boolean is written as 1 or 0 rather than True or False.
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = IIf(T_AB.Contabile, 1, 0)
                    ' Field ids not listed above keep their template values.
                    Case Else

                End Select
            Next i

            ds1.Tables("File").Rows(0).Item("Name") = T_AB.NomeFile
            ' The description combines table code and title; for example CodTab 12 and Titolo "T"
            ' give "12 - T".
            ds1.Tables("File").Rows(0).Item("Description") = CStr(T_AB.CodTab) & " " & "-" & " " & T_AB.Titolo 'Eredita il titolo preso dal tab 53

            ds1.WriteXml(XMLFileName)

        Catch ex As Exception
            MsgBox("Errore nella creazione del file XML!" & vbCrLf & "File non archiviato!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Archiviazione ArchiBox")
        End Try


    End Sub
    ''' <summary>
    ''' Writes one XML holding two linked records for an F24 attachment, using the GraffettaF24.xml
    ''' template. The attachment record uses Field rows 0-7 and Operation row 0, the group record
    ''' uses the GField rows and Operation row 1, and the F24 model record uses Field rows 8-15. The
    ''' template must have at least 16 Field rows and 2 Operation rows, or the indexing throws and
    ''' the Catch reports it.
    ''' </summary>
    Public Sub CreaXMLGraffettaF24()
        Dim Mese As Long
        Dim Anno As Long
        Dim T_AB As T_ArchiboxContainer

        Dim ds1 As New DataSet
        Dim XMLFileName As String
        Dim strSQL As String
        Dim rs As SqlDataReader
        Dim i As Integer

        strSQL = "SELECT * FROM G_AnaErog WHERE CodErogante = " & m_CodErogante


        Try
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()
            If GlobGEN IsNot Nothing Then GlobGEN.Close()
            GlobGEN = ImpostaConnOleDbGEN()

            EseguiSQLRS(strSQL, rs)
            While rs.Read

                Mese = CLng(Microsoft.VisualBasic.Right(m_Periodo, 2))               'leggo direttamente il mese stampato
                Anno = CLng(Microsoft.VisualBasic.Left(m_Periodo, 4))    'e l'anno
                T_AB.IDStudio = m_IDStudio
                T_AB.CodErg = CLng(rs("CodErogante"))
                T_AB.RagSocErg = Nz(rs("Rags"), "")
                T_AB.CodFiscErg = Nz(rs("Picf"), "")
                T_AB.Mese = Mese
                T_AB.Anno = Anno
                ' Unlike the other methods, the file name is kept as given, with no ".pdf" added.
                T_AB.NomeFile = m_NomeFile
                T_AB.Utente = m_Utente
                ' The attachment and group records carry the host's TipoDocumento, while the F24
                ' record below gets "F24".
                T_AB.TPDoc = m_TipoDocumento

            End While
            rs.Close()

            XMLFileName = ""
            EseguiSQLRSGEN("SELECT Valore FROM A_TBConf WHERE Chiave = 'ServerArchDoc'", rs)
            If rs.Read Then
                XMLFileName = Nz(rs("valore"), "")
            End If
            rs.Close()

            XMLFileName = "\\" & XMLFileName & "\raccoglitori-xml_wf\input\" & m_NomeFile & EstensioneXML
            'leggo il modello XML su alapagplus
            'SCHEMA
            ds1.ReadXml(m_ALAPAGPLUSPath & "\modelli\archiviazione\GraffettaF24.xml")

            'SETTO ARCHIVIO PER DEFAULT TRATTO DA MOD
            ds1.Tables("Operation").Rows(0).Item("Archive") = m_NomeArchivio

            '--------INIZIO MODIFICA XML su dataset - SCONTRINO PER LA SISAL - FIELD FISSI --------
            For i = 0 To 7
                ' Only the first eight Field rows are matched here, because they belong to the
                ' attachment record.
                Select Case ds1.Tables("Field").Rows(i).Item("FieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFiscErg
                    Case "MESE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Anno
                    Case "UTENTE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Utente
                    Case "TPDOC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.TPDoc
                End Select
            Next i

            ' The File row describes the attachment itself.
            ds1.Tables("File").Rows(0).Item("Name") = T_AB.NomeFile
            ds1.Tables("File").Rows(0).Item("Description") = "ALLEGATO A MODELLO F24"

            '--------INIZIO MODIFICA XML su dataset - SCONTRINO PER ARCHIBOX - GRELEMENTI --------
            ds1.Tables("Operation").Rows(1).Item("Archive") = m_NomeArchivio
            ' The group record's fields live in a separate GField table with GFieldId and
            ' GFieldValue columns, so they get their own pass.
            For i = 0 To ds1.Tables("GField").Rows.Count - 1
                Select Case ds1.Tables("GField").Rows(i).Item("GFieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.CodFiscErg
                    Case "MESE"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.Anno
                    Case "UTENTE"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.Utente
                    Case "TPDOC"
                        ds1.Tables("GField").Rows(i).Item("GFieldValue") = T_AB.TPDoc
                End Select
            Next i

            '--------INIZIO MODIFICA XML su dataset - MOD F24 PER ARCHIBOX - FIELD --------
            For i = 8 To 15
                ' Field rows 8-15 belong to the F24 model record; they repeat the employer values
                ' but fix TPDOC to "F24".
                Select Case ds1.Tables("Field").Rows(i).Item("FieldId")
                    Case "IDSTUDIO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.IDStudio
                    Case "CODERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodErg
                    Case "RAGSOCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.RagSocErg
                    Case "CODFISCERG"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.CodFiscErg
                    Case "MESE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Mese
                    Case "ANNO"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Anno
                    Case "UTENTE"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = T_AB.Utente
                    Case "TPDOC"
                        ds1.Tables("Field").Rows(i).Item("FieldValue") = "F24"
                End Select
            Next i

            ' All three records are written in one file.
            ds1.WriteXml(XMLFileName)

        Catch ex As Exception
            MsgBox("Errore nella creazione del file XML!" & vbCrLf & "File non archiviato!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Archiviazione ArchiBox")
        End Try

    End Sub


    ''' <summary>
    ''' Returns a unless it is Nothing or DBNull, and b otherwise; b defaults to an empty string.
    ''' For example, a DBNull column with b "" gives "".
    ''' </summary>
    Function Nz(ByVal a As Object, Optional ByVal b As Object = "") As Object

        ' And evaluates both tests, which is harmless here because neither test can throw on
        ' Nothing or DBNull.
        If Not IsNothing(a) And Not a Is DBNull.Value Then
            Nz = a
        Else
            Nz = b
        End If

    End Function

    ''' <summary>
    ''' Opens a new connection on the studio connection string. On failure it shows the error and
    ''' returns Nothing, so callers get Nothing rather than an exception.
    ''' </summary>
    Function ImpostaConnOleDb() As SqlConnection
        Dim CONNERO As New SqlConnection

        Try
            CONNERO.ConnectionString = m_ConnString
            CONNERO.Open()
            ImpostaConnOleDb = CONNERO
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure ImpostaConnOleDb")
            ImpostaConnOleDb = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as ImpostaConnOleDb but on the GEN connection string.
    ''' </summary>
    Function ImpostaConnOleDbGEN() As SqlConnection
        Dim CONNERO As New SqlConnection

        Try
            CONNERO.ConnectionString = m_ConnStringGEN
            CONNERO.Open()
            ImpostaConnOleDbGEN = CONNERO
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure ImpostaConnOleDbGEN")
            ImpostaConnOleDbGEN = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs a non-query on GlobERO, which a Crea method must have opened first. It returns True on
    ''' success; on failure it shows the error and returns False.
    ''' </summary>
    Function EseguiSQL(ByVal stSQL As String) As Boolean
        Dim objCmd As New SqlCommand

        Try
            objCmd.CommandText = stSQL
            objCmd.Connection = GlobERO
            objCmd.ExecuteNonQuery()
            objCmd = Nothing
            EseguiSQL = True
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQL")
            EseguiSQL = False
        End Try
    End Function

    ''' <summary>
    ''' Runs a non-query on GlobGEN; success and failure are handled as in EseguiSQL.
    ''' </summary>
    Function EseguiSQLGEN(ByVal stSQL As String) As Boolean
        Dim objCmd As New SqlCommand

        Try
            objCmd.CommandText = stSQL
            objCmd.Connection = GlobGEN
            objCmd.ExecuteNonQuery()
            objCmd = Nothing
            EseguiSQLGEN = True
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQLGEN")
            EseguiSQLGEN = False
        End Try
    End Function

    ''' <summary>
    ''' Hands back, through rs, a reader on a connection opened only for it; closing the reader also
    ''' closes that connection, so each caller must close it. On failure rs keeps its previous
    ''' value. In the Crea methods that is Nothing, so the next Read throws into their Catch.
    ''' </summary>
    Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim objCmd As New SqlCommand

        Try
            objCmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            objCmd.Connection = New SqlClient.SqlConnection(m_ConnString)
            objCmd.Connection.Open()
            rs = objCmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQLRS")
        End Try
    End Sub

    ''' <summary>
    ''' Same as EseguiSQLRS but on the GEN connection string.
    ''' </summary>
    Sub EseguiSQLRSGEN(ByVal stSQL As String, ByRef rs As SqlDataReader)
        Dim objCmd As New SqlCommand

        Try
            objCmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            objCmd.Connection = New SqlClient.SqlConnection(m_ConnStringGEN)
            objCmd.Connection.Open()
            rs = objCmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            MsgBox(ex.Message & " in EseguiSQLRSGEN")
        End Try
    End Sub

    ''' <summary>
    ''' Holds the batch shared between CreaDatasetXML and CreaXMLPDFLibroUnico. The Crea methods
    ''' declare local ds1 variables that hide this field, so they never touch the batch.
    ''' </summary>
    Dim ds1 As DataSet

    ''' <summary>
    ''' Starts a new batch and must run before any CreaXMLPDFLibroUnico call. Calling it again
    ''' discards rows not yet written.
    ''' </summary>
    Sub CreaDatasetXML()
        'variabile Importante che definisce nuovo ds1 come DataSet
        ds1 = New DataSet

        'defisco il Nome del DataSet...
        ds1.DataSetName = "ZalberixPagDataSet"

        'aggiungo una nuova tabella...
        ds1.Tables.Add("EsportazioneZalberixPag")

        'Debbo Aggiungere Le Colonne Nel Modo Opportuno
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("IDStudio")
        ' Columns are added without a type, so each holds text. Their order sets the index each
        ' value takes in the array built in CreaXMLPDFLibroUnico.
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("RagioneSociale")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("CFErogante")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("PasswordErogante")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Nome")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Cognome")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("CFPerc")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Mese")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Anno")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Tipo")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("Ufficiale")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("NomeFile")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("LoginPerc")
        ds1.Tables("EsportazioneZalberixPag").Columns.Add("PasswordPerc")

    End Sub

    ''' <summary>
    ''' Called with finito False once per document to add one row to the batch, then once with
    ''' finito True to write the whole batch to a file and drop it.
    ''' </summary>
    Sub CreaXMLPDFLibroUnico(ByVal finito As Boolean, Optional ByVal IDStudio As String = "", Optional ByVal CFDitta As String = "", _
                             Optional ByVal Nome As String = "", Optional ByVal Cognome As String = "", _
                             Optional ByVal CFPerc As String = "", Optional ByVal Mese As String = "", _
                             Optional ByVal Anno As String = "", Optional ByVal Tipo As String = "", _
                             Optional ByVal NomeFile As String = "", Optional ByVal Utente As String = "", _
                             Optional ByVal Password As String = "", Optional ByVal CodErogante As Long = 0, _
                             Optional ByVal Ufficiale As Integer = 0, Optional ByVal RagSoc As String = "", _
                             Optional ByVal PassErog As String = "", Optional ByVal NomeProdotto As String = "")

        Dim Value1 As String = ""
        Dim Value2 As String = ""

        ' The array indexes follow the column order in CreaDatasetXML. For example, index 1 fills
        ' RagioneSociale with RagSoc and index 3 fills PasswordErogante with PassErog.
        If finito = False Then
            Dim S(13) As String

            'popolo l'array in modo che si possa fare AddNew facilmente...
            S(0) = IDStudio
            S(1) = RagSoc
            S(2) = CFDitta
            S(3) = PassErog
            S(4) = Nome
            S(5) = Cognome
            S(6) = CFPerc
            S(7) = Mese
            S(8) = Anno
            S(9) = Tipo
            ' The Integer argument is stored as its decimal text in the string array.
            S(10) = Ufficiale
            S(11) = NomeFile
            S(12) = Utente
            S(13) = Password

            ' Rows.Add maps the array to columns by position. It throws if CreaDatasetXML has not
            ' created the batch, and nothing here catches that.
            ds1.Tables("EsportazioneZalberixPag").Rows.Add(S)

        ElseIf finito = True Then
            'qui Chiudo la Stesura del Dataset e lo espello

            Value1 = GetSetting(NomeProdotto, "Percorsi", "ArchZalberix", "")
            ' The folder comes from the ArchZalberix key in the Percorsi section of the VB
            ' application settings for NomeProdotto, with "" if absent. The name uses
            ' m_CodErogante, not the CodErogante argument: for example 7 gives "007". It then
            ' takes the text of Date.Now at positions 7-10, 4-5, 1-2, 12-13 and 15-16, which
            ' assumes a day/month/year hour:minute layout, and ends with ".xml".
            Value2 = Format(m_CodErogante, "000") & Mid$(CStr(Date.Now), 7, 4) & _
                     Mid$(CStr(Date.Now), 4, 2) & Mid$(CStr(Date.Now), 1, 2) & _
                     Mid$(CStr(Date.Now), 12, 2) & Mid$(CStr(Date.Now), 15, 2) & EstensioneXML

            ' UtilXML.FileKill is given the full target path before the DataSet is written there.
            UtilXML.FileKill(Value1 & "\" & Value2, "")
            'qui esporto il DataSet in un file xml
            ds1.WriteXml(Value1 & "\" & Value2)
            ' Clearing the field ends the batch; any further row needs a new CreaDatasetXML call
            ' first.
            ds1 = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Releases the two shared connections when the control is disposed, including the disposal
    ''' WndProc starts on window destruction.
    ''' </summary>
    Private Sub cntXMLArchibox_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If GlobERO IsNot Nothing Then GlobERO.Dispose()
        If GlobGEN IsNot Nothing Then GlobGEN.Dispose()
    End Sub
End Class
