' Builds salary-payment SEPA credit-transfer XML files in the CBIPaymentRequest format, inside a
' Windows Forms user control exposed to COM for a VB6 host. CreaXMLSEPA drives the work: for each
' three-character erogante code it reads the erogante and bank rows, then makes a first pass over
' the five-character payee codes to count and total the accepted payments, then writes the group
' header, then makes a second pass that emits one transaction per accepted payee.
' VerificaStatoPercipiente decides acceptance. It loads that payee's data items into the shared
' m_GenDP array through CaricaDPGen, GetADOrsDP and CloseADOrsDP, and leaves the amount in the
' ImportoTot field. Every reader query runs on a connection of its own, built from the string set
' through ParametriConnessione, so that string must be set before any call.
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Text

''' <summary>
''' The ComClass attribute with these three identifiers exposes the control as a COM class; the
''' identifiers must stay unchanged for clients already registered against them.
''' </summary>
<ComClass(cntSEPA.ClassId, cntSEPA.InterfaceId, cntSEPA.EventsId)> _
Public Class cntSEPA

    ''' <summary>
    ''' Shared connection used only by EseguiSQL; CreaXMLSEPA closes and reopens it at the start of
    ''' each run, so EseguiSQL needs that run, or another open, before it can execute.
    ''' </summary>
    Private GlobERO As SqlConnection = New SqlConnection
    Private m_ConnString As String
    ''' <summary>
    ''' Periodo and Peri are loaded per erogante by CaricaGenPerc: Periodo goes into the remittance
    ''' text, Peri into the file name.
    ''' </summary>
    Private Periodo As String
    ''' <summary>
    ''' Amount of the payee last checked: VerificaStatoPercipiente resets it to zero and sets it,
    ''' and CreaXMLSEPA then scales it by Percentuale before summing or writing it.
    ''' </summary>
    Private ImportoTot As Double
    Private Peri As String
    ''' <summary>
    ''' CountDisp and TotImp are the number and sum of accepted payments from the first pass,
    ''' written into NbOfTxs and CtrlSum.
    ''' </summary>
    Private CountDisp As Long
    Private TotImp As Double
    ''' <summary>
    ''' Name of the file last built; CreaXMLSEPA returns it.
    ''' </summary>
    Private FileName As String
    ''' <summary>
    ''' rsText and rsNume are opened by GetADOrsDP, read by CaricaDPGen and closed by CloseADOrsDP.
    ''' </summary>
    Private rsText As SqlDataReader
    Private rsNume As SqlDataReader
    ''' <summary>
    ''' Bank data of the current erogante, filled by SelDatiBanca before the XML is written.
    ''' </summary>
    Public Banca As T_Banche
    ''' <summary>
    ''' Data items of the payee being checked, indexed by item code 0 to 4000; CaricaDPGen resets
    ''' the slots by type before loading each payee.
    ''' </summary>
    Public m_GenDP(4000) As T_GenDP

#Region "Codice Interop VB6"

    Public Const ClassId As String = "c491e4b5-c636-4bcd-9894-3d58e34043be"
    Public Const InterfaceId As String = "6ead7b5f-c956-4683-b0b3-8a3186225e38"
    Public Const EventsId As String = "768bd975-bcff-490a-8691-8a5d9fcfbda7"

#End Region

#Region "Registrazione COM"

    <System.Runtime.InteropServices.ComRegisterFunctionAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <System.Runtime.InteropServices.ComUnregisterFunctionAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#End Region

#Region "Eventi compatibili VB6"

    Public Event Click()
    Public Event DblClick()

    ''' <summary>
    ''' Re-raises the .NET Click as the parameterless Click event a VB6 host expects; DblClick below
    ''' does the same for DoubleClick.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

#End Region

#Region "Proprieta' compatibili VB6"

    ''' <summary>
    ''' Visible and Enabled are re-declared as public members so the COM interface carries them;
    ''' they only forward to the base control.
    ''' </summary>
    Public Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Colours cross the COM boundary as OLE colour integers, converted to and from the .NET colour
    ''' on each access.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(value)
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns Nothing and the setter always clears the base image, showing a
    ''' notice only when a non-empty image is passed.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' Questa proprieta' non e' supportata in VB6
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            ' Questa proprieta' non e' supportata in VB6
            If value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, " & _
                       "please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region

#Region "Proprieta' aggiuntive"

    ''' <summary>
    ''' Connection string for every query; each connection is built from it at the moment of the
    ''' call, so it must be set before CreaXMLSEPA or any query method runs.
    ''' </summary>
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

#End Region

#Region "Metodi compatibili VB6"

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

#Region "Compatibilita' Enter/Leave/GotFocus/LostFocus"

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()
        ' Questa chiamata e' richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        OnCreateControl()
    End Sub

    ''' <summary>
    ''' Turns raw window messages into the focus and disposal events a VB6 host would otherwise not
    ''' deliver; the base WndProc still runs afterwards for every message.
    ''' </summary>
    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_SETFOCUS As Int32 = &H7 ' 7
        Const WM_DESTROY As Int32 = &H2 ' 2

        If m.Msg = WM_SETFOCUS Then
            OnEnter(New EventArgs())
        ElseIf m.Msg = &H210 AndAlso _
            (m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204) AndAlso _
            Not Me.ContainsFocus Then
            ' &H210 is WM_PARENTNOTIFY; with a left (&H201) or right (&H204) button-down on a
            ' child while focus is outside the control, it counts as entering the control.
            OnEnter(New EventArgs())
        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then
            ' Garantisce il rilascio del controllo alla chiusura dell'applicazione VB6
            Dispose()
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, _
                                                ByVal e As System.Windows.Forms. _
                                                ControlEventArgs) Handles MyBase.ControlAdded
        ' Forza l'evento LostFocus a essere scatenato correttamente 
        ' prima dell'evento Validated
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Runs when a child loses focus. If focus is still inside the control nothing happens.
    ''' Otherwise it raises Leave and, when CausesValidation is set, raises Validating. Validated
    ''' follows unless Validating was cancelled while a child is active; in that case focus returns
    ''' to that child and Validated is skipped.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        If ContainsFocus Then
            Return
        End If

        OnLeave(e)

        If CausesValidation Then
            Dim ce As New System.ComponentModel.CancelEventArgs()
            OnValidating(ce)
            If ce.Cancel AndAlso ActiveControl IsNot Nothing Then
                ' Forza l'evento LostFocus sul controllo figlio attivo
                ' prima dell'evento Validating sul padre
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The caller owns the returned connection; in EseguiSQLRS it is handed to a reader that closes
    ''' it together with itself.
    ''' </summary>
    Private Function ImpostaConnOleDb() As SqlConnection

        Dim Conn As New SqlConnection
        Try
            ' On failure the error is shown and Nothing is returned.
            Conn.ConnectionString = m_ConnString
            Conn.Open()
            Return Conn

        Catch ex As Exception
            MsgBox(ex.Message + " in procedure ImpostaConnOleDb")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Runs a non-query on GlobERO and reports errors in a message box, returning False.
    ''' </summary>
    Public Function EseguiSQL(ByVal stSQL As String) As Boolean

        Dim cmd As New SqlCommand

        Try
            cmd.CommandText = stSQL
            cmd.Connection = GlobERO
            cmd.ExecuteNonQuery()
            cmd = Nothing
            Return True
        Catch ex As Exception
            MsgBox(ex.Message + " in EseguiSQL")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' On any error, including a Nothing connection from ImpostaConnOleDb, a message is shown and
    ''' rs keeps the value it had before the call.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)

        Dim cmd As New SqlCommand

        Try
            cmd.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it: the readers here are open
            ' several at once.
            cmd.Connection = ImpostaConnOleDb()
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            MsgBox(ex.Message + " in EseguiSQLRS")
        End Try


    End Sub

    ''' <summary>
    ''' Writes one file per erogante code found into destin. It returns the name built for the last
    ''' erogante found, or an empty string if any step throws.
    ''' </summary>
    Public Function CreaXMLSEPA(ByVal EErog As String, ByVal destin As String, ByVal DataEs As String, ByVal DataVa As String, _
                                Optional ByVal EPerc As String = "", Optional ByVal CentroCosto As Integer = -1, _
                                Optional ByVal Mansione As Integer = -1, Optional ByVal Escludi As Boolean = False, _
                                Optional ByVal Memorizza As Boolean = False, Optional ByVal TipoPagamento As String = "V", _
                                Optional ByVal CodBanca As Integer = 0, Optional ByVal TipoCedolino As String = "", _
                                Optional ByVal Acconto As Boolean = False, Optional ByVal Percentuale As Double = 0.0, _
                                Optional ByVal Decimali As Integer = -1, Optional ByVal NoBOM As Boolean = False, _
                                Optional ByVal IndirizzoMittente As Boolean = False, Optional ByVal Istantaneo As Boolean = False, _
                                Optional ByVal Descrizione As String = "") As String

        Dim CodErogante As Long, CodDip As Long
        Dim stSQL As String, Nome As String
        Dim rsE As SqlClient.SqlDataReader = Nothing, rs As SqlClient.SqlDataReader = Nothing
        Dim rsI As SqlClient.SqlDataReader = Nothing, rsA As SqlClient.SqlDataReader = Nothing
        Dim n22 As Integer
        Dim i As Double, j As Double

        Try

            ' The shared connection is recycled here so EseguiSQL calls made after this run use a
            ' fresh one.
            If GlobERO IsNot Nothing Then GlobERO.Close()
            GlobERO = ImpostaConnOleDb()

            ' EErog is read as consecutive three-character codes: "001002" gives erogante 1 then
            ' 2. With a seven-character string the limit 7/3 = 2.33 still ends the loop after 2,
            ' so a trailing partial group is ignored.
            For i = 1 To Len(EErog) / 3

                CodErogante = Val(Mid(EErog, (i - 1) * 3 + 1, 3))
                stSQL = "SELECT * FROM G_AnaErog WHERE CodErogante = " & CodErogante
                ' rsE stays open until the end of this erogante because its Rags, PiCf and indl
                ' columns are read all through the XML.
                EseguiSQLRS(stSQL, rsE)

                If rsE.Read Then

                    stSQL = "SELECT * FROM G_AnaErog2 WHERE CodErogante = " & CodErogante
                    EseguiSQLRS(stSQL, rs)

                    ' n22 is the m_GenDP index whose value fills the @ placeholder of Descrizione;
                    ' it stays 0 when G_AnaErog2 has no row, which leaves the placeholder empty.
                    n22 = 0
                    If rs.Read Then
                        n22 = Nz(rs("n22"), 0)
                    End If

                    rs.Close()

                    ' Must run before the file name and transactions are built, since Peri and
                    ' Periodo feed both.
                    CaricaGenPerc(CodErogante)

                    ' The first pass only counts and sums, so the group header can carry NbOfTxs
                    ' and CtrlSum before any transaction is written. Its filter and scaling must
                    ' match the second pass, or the header totals will not agree with the
                    ' transactions.
                    CountDisp = 0 : TotImp = 0

                    For j = 1 To Len(EPerc) / 5

                        ' EPerc holds five-character payee codes: "0001200045" gives 12 then 45.
                        CodDip = Val(Mid(EPerc, (j - 1) * 5 + 1, 5))
                        stSQL = "SELECT * FROM Z_AnaDP WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDip
                        EseguiSQLRS(stSQL, rsI)
                        If rsI.Read Then
                            If VerificaStatoPercipiente(rsI, 1, CentroCosto, Mansione, Escludi, TipoPagamento, TipoCedolino, Acconto) Then
                                CountDisp = CountDisp + 1
                                ' Percentuale scales the amount: 1234.56 at 40 gives 493.824, and
                                ' Decimali 2 rounds it to 493.82; Decimali -1 leaves it unrounded.
                                If Percentuale > 0 Then
                                    ImportoTot = ImportoTot * Percentuale / 100
                                    If Decimali > -1 Then
                                        ImportoTot = Math.Round(ImportoTot, Decimali)
                                    End If
                                End If
                                TotImp = TotImp + ImportoTot
                            End If
                        End If
                        rsI.Close()

                    Next

                    ' For erogante 7, CentroCosto 12, no Mansione, TipoPagamento V and no Acconto
                    ' this gives "E007-C012-VS-". Characters 4 and 5 of Peri, its last two
                    ' characters and ".xml" are appended after that.
                    FileName = "E" & Format(CodErogante, "000") & "-"

                    If CentroCosto > 0 Then
                        FileName = FileName & "C" & Format(CentroCosto, "000") & "-"
                    End If

                    If Mansione > 0 Then
                        FileName = FileName & "M" & Format(Mansione, "000") & "-"
                    End If

                    FileName = FileName & TipoPagamento & IIf(Acconto, "A", "S") & "-"

                    FileName = FileName & Mid(Peri, 4, 2) & Microsoft.VisualBasic.Right(Peri, 2) & ".xml"

                    ' Reloads Banca for this erogante; with no matching bank row the IBAN and
                    ' agent code are written empty and the initiating-party id falls back to PiCf.
                    SelDatiBanca(CodErogante, CodBanca)

                    ' Upper-case GUID text cut to its first 34 characters, used as both MsgId and
                    ' PmtInfId.
                    Dim Messag As String = System.Guid.NewGuid.ToString.ToUpper.Substring(0, 34)

                    ' A single trailing backslash is dropped so the path gets exactly one
                    ' separator.
                    If Microsoft.VisualBasic.Right(destin, 1) = "\" Then destin = Microsoft.VisualBasic.Left(destin, Microsoft.VisualBasic.Len(destin) - 1)
                    ' UTF8Encoding(True) writes a byte-order mark, so NoBOM True passes False and
                    ' the mark is omitted.
                    Using writer As New Xml.XmlTextWriter(destin & "\" & FileName, New System.Text.UTF8Encoding(Not NoBOM))

                    ' True makes the declaration carry standalone="yes".
                    writer.WriteStartDocument(True)
                    writer.Formatting = Xml.Formatting.Indented
                    writer.Indentation = 2

                    writer.WriteStartElement("CBIPaymentRequest")

                    writer.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
                    writer.WriteAttributeString("xmlns", "urn:CBI:xsd:CBIPaymentRequest.00.04.01")

                    '<GrpHdr>
                    writer.WriteStartElement("GrpHdr")

                    writer.WriteStartElement("MsgId")
                    writer.WriteString(Messag)
                    writer.WriteEndElement()

                    writer.WriteStartElement("CreDtTm")
                    ' The "s" format gives local time as yyyy-MM-ddTHH:mm:ss without an offset;
                    ' the "zzz" format then appends the UTC offset as ±hh:mm.
                    Dim dataOdierna As DateTime = DateTime.Now
                    Dim dataFormattata As String = dataOdierna.ToString("s").Replace("Z", "")
                    writer.WriteString(dataFormattata & Format(dataOdierna, "zzz"))
                    writer.WriteEndElement()

                    writer.WriteStartElement("NbOfTxs")
                    writer.WriteString(CountDisp)
                    writer.WriteEndElement()

                    writer.WriteStartElement("CtrlSum")
                    ' Double.ToString follows the current culture, so a decimal comma is turned
                    ' into the point the XML needs: 1234,5 becomes 1234.5.
                    writer.WriteString(Replace(TotImp.ToString, ",", "."))
                    writer.WriteEndElement()

                    writer.WriteStartElement("InitgPty")

                    writer.WriteStartElement("Nm")
                    writer.WriteString(Nz(rsE("Rags"), ""))
                    writer.WriteEndElement()

                    writer.WriteStartElement("Id")
                    writer.WriteStartElement("OrgId")
                    writer.WriteStartElement("Othr")
                    writer.WriteStartElement("Id")

                    ' The bank's CUC, when not blank, identifies the initiating party; otherwise
                    ' the erogante's PiCf does.
                    If Trim(Banca.CUC) <> "" Then

                        writer.WriteString(Banca.CUC)

                    Else

                        writer.WriteString(Nz(rsE("PiCf"), ""))

                    End If
                    writer.WriteEndElement() 'id

                    writer.WriteStartElement("Issr")
                    writer.WriteString("CBI")
                    writer.WriteEndElement() 'issr

                    writer.WriteEndElement() 'othr

                    writer.WriteEndElement() 'orgid

                    writer.WriteEndElement() 'id
                    writer.WriteEndElement() 'initgpty
                    writer.WriteEndElement() 'grphdr

                    '<PmtInf>
                    writer.WriteStartElement("PmtInf")

                    writer.WriteStartElement("PmtInfId")
                    writer.WriteString(Messag)
                    writer.WriteEndElement()

                    writer.WriteStartElement("PmtMtd")
                    writer.WriteString("TRF")
                    writer.WriteEndElement()

                    ' Istantaneo switches to an instant transfer: BtchBookg false here, then
                    ' InstrPrty HIGH and service level URGP instead of SEPA.
                    If Istantaneo Then

                        writer.WriteStartElement("BtchBookg")
                        writer.WriteString("false")
                        writer.WriteEndElement()

                    End If

                    '<PmtTpInf>
                    writer.WriteStartElement("PmtTpInf")

                    If Istantaneo Then
                        writer.WriteStartElement("InstrPrty")
                        writer.WriteString("HIGH")
                        writer.WriteEndElement()
                    End If

                    writer.WriteStartElement("SvcLvl")
                    writer.WriteStartElement("Cd")
                    If Istantaneo Then
                        writer.WriteString("URGP")
                    Else
                        writer.WriteString("SEPA")
                    End If

                    writer.WriteEndElement()

                    writer.WriteEndElement()
                    writer.WriteEndElement()

                    writer.WriteStartElement("ReqdExctnDt")

                    ' When DataEs is not a valid date, ReqdExctnDt is written empty, without a Dt
                    ' child.
                    If IsDate(DataEs) Then

                        writer.WriteStartElement("Dt")
                        writer.WriteString(Format(CDate(DataEs), "yyyy-MM-dd"))
                        writer.WriteEndElement()

                    Else

                        writer.WriteString("")

                    End If

                    writer.WriteEndElement() 'ReqdExctnDt

                    writer.WriteStartElement("Dbtr")

                    writer.WriteStartElement("Nm")
                    writer.WriteString(Nz(rsE("Rags"), ""))
                    writer.WriteEndElement()

                    ' With IndirizzoMittente the debtor gets a postal address from the erogante's
                    ' indl column; each payee gets one from RS_IndirizzoCorrente further down.
                    If IndirizzoMittente Then

                        writer.WriteStartElement("PstlAdr")
                        writer.WriteStartElement("Ctry")
                        writer.WriteString("IT")
                        writer.WriteEndElement()

                        writer.WriteStartElement("AdrLine")
                        writer.WriteString(Nz(rsE("indl"), ""))
                        writer.WriteEndElement()
                        writer.WriteEndElement()

                    End If

                    writer.WriteStartElement("Id")

                    writer.WriteStartElement("OrgId")
                    writer.WriteStartElement("Othr")

                    writer.WriteStartElement("Id")
                    writer.WriteString(Nz(rsE("PiCf"), ""))
                    writer.WriteEndElement()

                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()

                    writer.WriteStartElement("DbtrAcct")

                    writer.WriteStartElement("Id")
                    writer.WriteStartElement("IBAN")

                    writer.WriteString(Banca.iban)

                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()

                    writer.WriteStartElement("DbtrAgt")

                    writer.WriteStartElement("FinInstnId")
                    writer.WriteStartElement("ClrSysMmbId")
                    writer.WriteStartElement("MmbId")

                    writer.WriteString(Banca.Azco)

                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()

                    writer.WriteStartElement("UltmtDbtr")

                    writer.WriteStartElement("Nm")
                    writer.WriteString(Nz(rsE("Rags"), ""))
                    writer.WriteEndElement()

                    writer.WriteStartElement("Id")
                    writer.WriteStartElement("OrgId")
                    writer.WriteStartElement("Othr")
                    writer.WriteStartElement("Id")
                    writer.WriteString(Nz(rsE("PiCf"), ""))
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndElement() 'id

                    writer.WriteEndElement() 'ultmtdbtr

                    ' SLEV is the ISO 20022 charge-bearer code for charges following the service
                    ' level.
                    writer.WriteStartElement("ChrgBr")
                    writer.WriteString("SLEV")

                    writer.WriteEndElement() 'ChrgBr

                    ' The second pass repeats the query and the VerificaStatoPercipiente check of
                    ' the first pass, which reloads m_GenDP and ImportoTot for each payee just
                    ' before its transaction is written.
                    For j = 1 To Len(EPerc) / 5

                        CodDip = Val(Mid(EPerc, (j - 1) * 5 + 1, 5))
                        stSQL = "SELECT * FROM Z_AnaDP WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodDip
                        EseguiSQLRS(stSQL, rsI)
                        If rsI.Read Then
                            If VerificaStatoPercipiente(rsI, 1, CentroCosto, Mansione, Escludi, TipoPagamento, TipoCedolino, Acconto) Then

                                writer.WriteStartElement("CdtTrfTxInf")
                                writer.WriteStartElement("PmtId")
                                writer.WriteStartElement("InstrId")
                                ' InstrId and EndToEndId come from j, the position of the code in
                                ' EPerc, not from a count of written transactions. The third code
                                ' gives "3" and "0003" even if the first two were rejected.
                                writer.WriteString(j)
                                writer.WriteEndElement() 'InstrID
                                writer.WriteStartElement("EndToEndId")
                                writer.WriteString(Format(j, "0000"))
                                writer.WriteEndElement() 'EndToEndId

                                writer.WriteEndElement() 'Pmtid

                                writer.WriteStartElement("PmtTpInf")
                                writer.WriteStartElement("CtgyPurp")
                                writer.WriteStartElement("Cd")
                                writer.WriteString("SALA")
                                writer.WriteEndElement() '"cd"
                                writer.WriteEndElement() '"ctgypurp"
                                writer.WriteEndElement() '"PmtTpInf"

                                writer.WriteStartElement("Amt")

                                writer.WriteStartElement("InstdAmt")
                                writer.WriteAttributeString("Ccy", "EUR")
                                ' Same scaling as in the first pass, so each InstdAmt matches what
                                ' was summed into CtrlSum.
                                If Percentuale > 0 Then
                                    ImportoTot = ImportoTot * Percentuale / 100
                                    If Decimali > -1 Then
                                        ImportoTot = Math.Round(ImportoTot, Decimali)
                                    End If
                                End If
                                writer.WriteString(Replace(ImportoTot.ToString, ",", "."))

                                writer.WriteEndElement() 'InstdAmt

                                writer.WriteEndElement() 'amt
                                writer.WriteStartElement("Cdtr")
                                writer.WriteStartElement("Nm")

                                ' The creditor name is S02 when not empty; otherwise it is Cogd
                                ' and Nomd joined with a space and trimmed.
                                If Nz(rsI("S02"), "") <> "" Then
                                    Nome = Trim(Nz(rsI("S02"), ""))
                                Else
                                    Nome = Trim(Trim(Nz(rsI("Cogd"), "") & " " & Nz(rsI("Nomd"), "")))
                                End If

                                writer.WriteString(Nome)
                                writer.WriteEndElement() 'Nm

                                If IndirizzoMittente Then

                                    ' The address is fetched through the RS_IndirizzoCorrente
                                    ' procedure with today's date, and PstlAdr is written only
                                    ' when it returns a row.
                                    stSQL = "EXECUTE RS_IndirizzoCorrente " & CodErogante & ", " & CodDip & ", '" & Format(Now, "yyyy-MM-dd") & "'"
                                    EseguiSQLRS(stSQL, rsA)

                                    If rsA.Read Then

                                        writer.WriteStartElement("PstlAdr")

                                        writer.WriteStartElement("Ctry")
                                        writer.WriteString("IT")
                                        writer.WriteEndElement()

                                        writer.WriteStartElement("AdrLine")
                                        writer.WriteString(Nz(rsA("indd"), ""))
                                        writer.WriteEndElement()
                                        writer.WriteEndElement()

                                    End If
                                    rsA.Close()

                                End If

                                writer.WriteEndElement() 'Cdtr
                                writer.WriteStartElement("CdtrAcct")
                                writer.WriteStartElement("Id")
                                writer.WriteStartElement("IBAN")
                                ' The payee IBAN comes from column s09 of the Z_AnaDP row.
                                writer.WriteString(Nz(rsI("s09"), ""))
                                writer.WriteEndElement()
                                writer.WriteEndElement()
                                writer.WriteEndElement()

                                writer.WriteStartElement("RmtInf")
                                writer.WriteStartElement("Ustrd")

                                Dim TestoCausale As String = String.Empty

                                ' Descrizione is a template: @ becomes the payee's m_GenDP(n22)
                                ' value with a space on each side, and # becomes " periodo " plus
                                ' Periodo plus a space. "Netto #" with Periodo P gives "Netto
                                ' periodo P" after trimming. m_GenDP holds this payee's items
                                ' because VerificaStatoPercipiente has just loaded them.
                                If Descrizione <> String.Empty Then

                                    Dim TestoRimpiazzo As String = String.Empty
                                    If n22 > 0 Then
                                        TestoRimpiazzo = " " & m_GenDP(n22).valore & " "
                                    End If
                                    TestoCausale = SostituisciSegnaposti(Descrizione, TestoRimpiazzo, " periodo " & Periodo & " ")
                                    TestoCausale = TestoCausale.Trim

                                Else

                                    ' Default remittance text when no Descrizione is given.
                                    TestoCausale = "Accredito stipendi-emolumenti periodo " & Periodo

                                End If

                                writer.WriteString(TestoCausale)

                                writer.WriteEndElement()
                                writer.WriteEndElement()
                                writer.WriteEndElement()

                            End If

                        End If

                        rsI.Close()

                    Next

                    ' Closes PmtInf, then the root element.
                    writer.WriteEndElement()
                    writer.WriteEndElement()

                    writer.WriteEndDocument()
                    writer.Close()
                    End Using

                End If

                ' Closed for every code, found or not, which also closes its own connection.
                rsE.Close()

            Next


            Return FileName

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the payee has data, a payment code that fits TipoPagamento, a
    ''' positive amount and matching filters. As a side effect it loads m_GenDP for that payee and
    ''' leaves the amount in ImportoTot, which both passes in CreaXMLSEPA read afterwards.
    ''' </summary>
    Private Function VerificaStatoPercipiente(ByRef rs As SqlDataReader, ByVal Tipo As Integer, ByVal CentroCosto As Long, ByVal Mansione As Long, ByVal Escludi As Boolean, _
                                              Optional ByVal TipoPagamento As String = "", Optional ByVal TipoCedolino As String = "", _
                                              Optional ByVal Acconto As Boolean = False) As Boolean

        ' Verifica valori da considerare in base allo stato del percipiente e del tipo pagamento

        Dim rApp As Boolean
        Dim rResult As Boolean = True

        ' Reset so that a payee rejected before the amount is computed leaves zero.
        ImportoTot = 0

        ' Payees are considered only in an Acconto run or when their flst column is true. Acconto
        ' loads archive 0 (the _Per tables) and otherwise archive 1 (the _Ela tables); a payee
        ' with no rows there is rejected.
        If Acconto Or Nz(rs("flst"), False) Then

            If Not CaricaDPGen(Nz(rs("CodErogante"), 0), IIf(Acconto, 0, 1), Nz(rs("CodDipendente"), 0)) Then Return False

            ' Item 131 is matched against TipoPagamento: B and C are rejected, V and P pass only
            ' when TipoPagamento is the same letter, A passes when TipoPagamento is A or N, and
            ' any other code is rejected.
            Select Case m_GenDP(131).valore

                Case "B", "C"

                    rApp = False

                Case "V", "P"

                    If TipoPagamento = m_GenDP(131).valore Then rApp = True

                Case "A"

                    If TipoPagamento = m_GenDP(131).valore Or TipoPagamento = "N" Then rApp = True

                Case Else

                    rApp = False

            End Select

            ' With Escludi, a payee whose item 200 is S is rejected.
            If Escludi Then
                If m_GenDP(200).valore = "S" Then rApp = False
            End If

            If rApp Then

                ' In an Acconto run the amount is item 439 rounded to 2 decimals; when item 128 is
                ' N or R it stays zero and the payee is rejected. Otherwise the amount is item 562
                ' minus item 563: 1500.456 - 200 = 1300.456, rounded to 1300.46.
                If Acconto Then
                    If m_GenDP(128).valore <> "N" And m_GenDP(128).valore <> "R" Then
                        ImportoTot = Arrotonda(m_GenDP(439).valore, 2)
                    End If
                Else
                    ImportoTot = Arrotonda(CDbl(m_GenDP(562).valore) - CDbl(m_GenDP(563).valore), 2)
                End If

                ' A positive amount must still pass the filters. CentroCosto and Mansione, when
                ' positive, must equal items 405 and 428. TipoCedolino, unless "-1", must equal
                ' item 101 trimmed, so the default empty TipoCedolino passes only payees whose
                ' item 101 is blank. ImportoTot keeps the amount even when a filter fails.
                If ImportoTot > 0 Then

                    If CentroCosto > 0 Then
                        If m_GenDP(405).valore <> CentroCosto Then rResult = False
                    End If

                    If Mansione > 0 Then
                        If m_GenDP(428).valore <> Mansione Then rResult = False
                    End If

                    If TipoCedolino <> "-1" Then
                        If Trim(CStr(m_GenDP(101).valore)) <> TipoCedolino Then rResult = False
                    End If

                Else

                    rResult = False

                End If

            Else

                rResult = False

            End If

        Else

            rResult = False

        End If

        Return rResult

    End Function

    ''' <summary>
    ''' Reads Periodo and Peri from z_AusMeseTab for the erogante. Periodo is cleared first, so an
    ''' erogante without a row gets an empty period; any error is ignored.
    ''' </summary>
    Private Sub CaricaGenPerc(ByVal CodErogante As Long)

        Dim rs As SqlClient.SqlDataReader = Nothing

        Try

            Periodo = ""

            EseguiSQLRS("SELECT * FROM z_AusMeseTab WHERE CodErogante = " & CodErogante, rs)

            If rs.Read() Then

                Periodo = Nz(rs("Desp"), "")
                Peri = Nz(rs("Dat1"), "")

            End If
            rs.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refills m_GenDP for one payee: types for codes above 2000 come from z_CampiDP, every slot is
    ''' reset by its type, and then text and numeric values are copied in. Returns True only if
    ''' either value reader yields a row. On any error, such as an IDDP or CodDP above 4000, the
    ''' readers are closed and False is returned.
    ''' </summary>
    Private Function CaricaDPGen(ByVal Erogante As Long, ByVal TipoArch As Integer, _
                                 Optional ByVal Percipiente As Long = 0) As Boolean

        Dim CodDP As Long, rs As SqlDataReader = Nothing, stSQL As String
        Dim rPresValore As Boolean

        Try

            rPresValore = False

            stSQL = "SELECT IDDP, Tipo FROM z_CampiDP WHERE CodErogante = " & Erogante & " AND IDDP > 2000 ORDER BY IDDP"
            EseguiSQLRS(stSQL, rs)

            While rs.Read
                m_GenDP(rs("IDDP")).Tipo = Nz(rs("Tipo"), "N")
            End While
            rs.Close()

            ' The layout is fixed by code: 0 and 301–2000 are numeric zero, and 1–250 (C) and
            ' 251–300 (D) are empty text. Above 2000 the type read just before decides, with a
            ' blank type treated as numeric.
            For CodDP = LBound(m_GenDP) To UBound(m_GenDP)
                Select Case CodDP

                    Case 0

                        m_GenDP(CodDP).Tipo = "N"
                        m_GenDP(CodDP).valore = 0

                    Case 1 To 250

                        m_GenDP(CodDP).Tipo = "C"
                        m_GenDP(CodDP).valore = ""

                    Case 251 To 300

                        m_GenDP(CodDP).Tipo = "D"
                        m_GenDP(CodDP).valore = ""

                    Case 301 To 2000

                        m_GenDP(CodDP).Tipo = "N"
                        m_GenDP(CodDP).valore = 0

                    Case Else

                        Select Case m_GenDP(CodDP).Tipo

                            Case "", "N"

                                m_GenDP(CodDP).Tipo = "N"
                                m_GenDP(CodDP).valore = 0

                            Case "C", "D"

                                m_GenDP(CodDP).valore = ""

                        End Select

                End Select

            Next

            ' Opens rsText and rsNume for the archive chosen by TipoArch, limited to Percipiente
            ' when it is positive.
            GetADOrsDP(Erogante, TipoArch, Percipiente)

            While rsText.Read

                rPresValore = True

                CodDP = rsText("CodDP")

                Select Case m_GenDP(CodDP).Tipo

                    Case "C", "D"

                        ' Text values go only into C or D slots and only when not blank, so a
                        ' blank row keeps the reset empty string.
                        If Trim(Nz(rsText("ValoreDP"), "")) <> "" Then
                            m_GenDP(CodDP).valore = Trim(rsText("ValoreDP"))
                        End If

                End Select

            End While

            While rsNume.Read

                rPresValore = True

                CodDP = rsNume("CodDP")

                Select Case m_GenDP(CodDP).Tipo

                    Case "N"

                        ' Numeric values go only into N slots and only when non-zero, so zero rows
                        ' keep the reset 0.
                        If Trim(Nz(rsNume("ValoreDP"), 0)) <> 0 Then
                            m_GenDP(CodDP).valore = rsNume("ValoreDP")
                        End If

                End Select

            End While

            CloseADOrsDP()

        Catch ex As Exception

            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            CloseADOrsDP()
            rPresValore = False

        End Try

        Return rPresValore

    End Function

    ''' <summary>
    ''' Copies Testo one character at a time, replacing each @ with Valore1 and each # with Valore2:
    ''' "A@B#" with "x" and "y" gives "AxBy". An empty Testo gives an empty string.
    ''' </summary>
    Public Function SostituisciSegnaposti(ByVal Testo As String, ByVal Valore1 As String, ByVal Valore2 As String) As String

        Dim BufText As String, i As Long, TX As String

        BufText = String.Empty

        For i = 1 To Len(Testo)
            TX = Mid(Testo, i, 1)
            Select Case TX
                Case "@"
                    BufText = BufText + Valore1
                Case "#"
                    BufText = BufText + Valore2
                Case Else
                    BufText = BufText + TX
            End Select

        Next

        Return BufText

    End Function

    ''' <summary>
    ''' Opens rsText and rsNume on an erogante's data-item archives, sorted by CodDipendente. Tipo 0
    ''' uses the _Per tables, 1 the _Ela tables, and 2 only z_VarDP into rsNume; the sign of Tipo is
    ''' ignored. Erogante 5 with CodDipendente 12 gives "WHERE CodErogante = 5 AND CodDipendente =
    ''' 12 ORDER BY CodDipendente".
    ''' </summary>
    Public Sub GetADOrsDP(ByVal Erogante As Long, ByVal Tipo As Integer, Optional ByVal CodDipendente As Long = 0)

        Dim stSQL As String, where As String = ""

        If CodDipendente > 0 Then
            where = " AND CodDipendente = " & CodDipendente
        End If

        where = "WHERE CodErogante = " & Erogante & where & " ORDER BY CodDipendente"

        Select Case Math.Abs(Tipo)

            Case 0

                stSQL = "SELECT * FROM z_TestiDP_Per " & where
                EseguiSQLRS(stSQL, rsText)
                stSQL = "SELECT * FROM z_NumDP_Per " & where
                EseguiSQLRS(stSQL, rsNume)

            Case 1

                stSQL = "SELECT * FROM z_TestiDP_Ela " & where
                EseguiSQLRS(stSQL, rsText)
                stSQL = "SELECT * FROM z_NumDP_Ela " & where
                EseguiSQLRS(stSQL, rsNume)

            Case 2

                stSQL = "SELECT * FROM z_VarDP " & where
                EseguiSQLRS(stSQL, rsNume)

        End Select

    End Sub

    ''' <summary>
    ''' Closes whichever reader is still open, and its connection with it; any error, such as a
    ''' reader that was never opened, is ignored.
    ''' </summary>
    Public Sub CloseADOrsDP()

        Try
            If Not rsText.IsClosed Then
                rsText.Close()
            End If
            If Not rsNume.IsClosed Then
                rsNume.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rounds m to n decimals by formatting it with a pattern such as "0.00" for n = 2 and
    ''' converting the text back: 1300.456 gives 1300.46. A negative n rounds to tens or hundreds: n
    ''' = -2 makes c 0.01, so 1234 becomes 12.34, is formatted as 12, and is divided back to 1200.
    ''' </summary>
    Private Function Arrotonda(ByVal m As Double, Optional ByVal n As Integer = 0) As Double
        Dim f As String, c As Double
        f = "0"
        If n >= 0 Then
            If n > 0 Then f = f + "." + StrDup(n, "0")
            Arrotonda = Format(Nz(m, 0), f)
        Else
            c = 10 ^ n ' Potenze in negativo
            Arrotonda = Format(Nz(m, 0) * c, f) / c
        End If
    End Function

    ''' <summary>
    ''' Every Banca field is emptied first, so a missing z_TabBanche row or an error leaves no data
    ''' from a previous erogante. The columns then map onto fields, for example s06 to iban and s25
    ''' to CUC.
    ''' </summary>
    Private Sub SelDatiBanca(ByVal CodErogante As Long, ByVal CodBanca As Integer)

        Dim rs As SqlClient.SqlDataReader = Nothing

        Banca.Azcr = ""
        Banca.Azdi = ""
        Banca.Azpr = ""
        Banca.Azco = ""
        Banca.Azca = ""
        Banca.Nucc = ""
        Banca.Cin = ""
        Banca.SIA = ""
        Banca.Veic = ""
        Banca.iban = ""
        Banca.CUC = ""

        Try

            ' CodBanca selects the bank by its ID within the erogante; the default 0 from
            ' CreaXMLSEPA is looked up like any other ID.
            EseguiSQLRS("SELECT * FROM z_TabBanche WHERE CodErogante =" & CodErogante & " AND ID =" & CodBanca, rs)

            If rs.Read() Then

                Banca.Azcr = Nz(rs("Azcr"), "")
                Banca.Azdi = Nz(rs("Azdi"), "")
                Banca.Azpr = Nz(rs("Azpr"), "")
                Banca.Azco = Nz(rs("Azco"), "")
                Banca.Azca = Nz(rs("Azca"), "")
                Banca.Nucc = Nz(rs("s19"), "")
                Banca.Cin = Nz(rs("s24"), "")
                Banca.SIA = Nz(rs("s23"), "")
                Banca.Veic = Nz(rs("s09"), "")
                Banca.iban = Nz(rs("s06"), "")
                Banca.CUC = Nz(rs("s25"), "")

            End If

            rs.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns a new GUID in its default 36-character lower-case form with hyphens, unlike the
    ''' upper-case, shortened id used for MsgId.
    ''' </summary>
    Public Function CreaGUID() As String

        Dim Guid As System.Guid = System.Guid.NewGuid

        Return Guid.ToString

    End Function

    ''' <summary>
    ''' Bank details of an erogante, filled from z_TabBanche by SelDatiBanca; only iban, Azco and
    ''' CUC are written into the XML.
    ''' </summary>
    Public Structure T_Banche

        Public Azcr As String
        Public Azdi As String
        Public Azpr As String
        Public Azco As String
        Public Azca As String
        Public Nucc As String
        Public Cin As String
        Public SIA As String
        Public Veic As String
        Public iban As String
        Public CUC As String

    End Structure

    ''' <summary>
    ''' One data item: valore holds text or a number, as its Tipo of N, C or D says.
    ''' </summary>
    Public Structure T_GenDP

        Public valore As Object
        Public Tipo As String

    End Structure


End Class
