' Provides a COM-visible Windows Forms control that lists the entries stored in Z_Sca for one
' CodErogante in a combo box, and reads and writes their stored definitions. Each definition is
' one Z_Sca record holding three zlib-compressed XML texts (Testata, Righe, Note) and a row count
' NRighe. SalvaSistCalc compresses and upserts these texts. The Carica* loaders decompress them,
' parse them and spread them into the shared arrays Testate and Righe, indexed by the entry code
' CoVo, or by slot 0 for single-entry loads. Init fills Testate with codes and descriptions and
' builds the combo from it; the selection handlers then keep m_CoVo and m_DeVo in step and raise
' SceltaEffettuata. Every loader replaces the shared arrays, so GetTestate, GetRighe and the combo
' rebuild all see whatever the latest load produced, and notes must be loaded after the rows.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Xml
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams
Imports Microsoft.InteropFormTools

''' <summary>
''' The three GUIDs in this attribute are the same strings as ClassId, InterfaceId and EventsId
''' below, so a change to one set must be made to the other as well.
''' </summary>
<ComClass("f80237e1-8f1f-4fd5-9cd3-2ef1a12c46b1", "a666ca9c-91a7-4b45-938d-68b2eac72e82", "88ca0c80-9727-4d65-b96f-500c3918b610")>
Public Class cntSistCalcolo

    ''' <summary>
    ''' Typed form of one header; its fields follow the same order as T_Testata, which indexes the
    ''' string columns of Testate.
    ''' </summary>
    Public Structure SC_Testata
        Public CoVo As Integer
        Public DeVo As String
        Public Tipo As String
        Public INPS As String
        Public IRPE As String
        Public TFRA As String
        Public D201 As String
        Public D202 As String
        Public D203 As String
        Public D204 As String
        Public D205 As String
        Public D206 As String
        Public D207 As String
        Public D208 As String
        Public D209 As String
        Public D210 As String
        Public Qual As Integer
        Public Inib As Integer
        Public Stdc As Boolean
        Public Prot As Boolean
        Public STCe As Boolean
        Public STBo As Boolean
        Public Modificata As Date
        Public Utente As String
        Public T_Modifica As Boolean
        Public Origine As Boolean
        Public Protezione As String
    End Structure

    ''' <summary>
    ''' Typed form of one definition row; its fields follow T_Riga, which indexes the last dimension
    ''' of Righe.
    ''' </summary>
    Public Structure SC_Riga
        Public CoVo As Integer
        Public NuRi As Integer
        Public DePa As String
        Public Dein As String
        Public OpP1 As String
        Public OpI1 As String
        Public Oper As String
        Public OpP2 As String
        Public OpI2 As String
        Public Istr As String
        Public Nota As String
    End Structure

    ''' <summary>
    ''' Column indexes of Testate: 27 members numbered 0 to 26, matching MaxElementiTestata, so a
    ''' new member also needs that constant raised and a matching Case in the header loaders.
    ''' </summary>
    Public Enum T_Testata
        scCoVo
        scDeVo
        scTipo
        scINPS
        scIRPE
        scTFRA
        scD201
        scD202
        scD203
        scD204
        scD205
        scD206
        scD207
        scD208
        scD209
        scD210
        scQual
        scInib
        scStdc
        scProt
        scSTCe
        scSTBo
        scModificata
        scUtente
        scT_Modifica
        scOrigine
        scProtezione
    End Enum

    ''' <summary>
    ''' Column indexes into the last dimension of Righe: 11 members numbered 0 to 10, matching
    ''' MaxElementiRighe.
    ''' </summary>
    Public Enum T_Riga
        scCoVo
        scNuRi
        scDePa
        scDein
        scOpP1
        scOpI1
        scOper
        scOpP2
        scOpI2
        scIstr
        scNota
    End Enum

    ''' <summary>
    ''' Same values as the ComClass attribute above, exposed as constants.
    ''' </summary>
    Public Const ClassId As String = "f80237e1-8f1f-4fd5-9cd3-2ef1a12c46b1"
    Public Const InterfaceId As String = "a666ca9c-91a7-4b45-938d-68b2eac72e82"
    Public Const EventsId As String = "88ca0c80-9727-4d65-b96f-500c3918b610"

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs when the assembly is registered for COM, passing the type being registered to
        ' ComRegistration.RegisterControl; Unregister below mirrors it at unregistration.
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ''' <summary>
    ''' Shadows the base Click with a parameterless event for COM clients; the MyBase.Click handler
    ''' below re-raises it, and DblClick is relayed the same way from DoubleClick.
    ''' </summary>
    Public Shadows Event Click()
    Event DblClick()

    Private Sub InteropUserControl_Click(sender As Object, e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(sender As Object, e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ''' <summary>
    ''' Raised with True after every selection change in the combo and with False when the combo
    ''' loses focus while empty; m_CoVo and m_DeVo are already updated when it fires.
    ''' </summary>
    Event SceltaEffettuata(Carica As Boolean)

    ''' <summary>
    ''' Display mode of the combo: 1 lists "code - description" and 0 lists "description - code".
    ''' The code-first mode is the starting one, and CaricaCombo, the CoVo setter and the selection
    ''' parser all switch on this value.
    ''' </summary>
    Private m_Modalita As Integer = 1
    Private m_CoVo As Integer
    Private m_DeVo As String
    ''' <summary>
    ''' Upper bound of the first dimension of Testate and Righe in full loads, so the entry code can
    ''' serve directly as the index; a CoVo above 9999 causes an index error inside the loaders,
    ''' which their Catch reports.
    ''' </summary>
    Const MaxTestate As Integer = 9999
    Const MaxElementiTestata As Integer = 26 ' da 0 a 26 , 0-based
    Const MaxElementiRighe As Integer = 10 ' da 0 a 10 , 0-based

    ''' <summary>
    ''' Upper row index of Righe, taken from NRighe by the row loaders and reused by
    ''' AzzeraArrayRighe; it must match the current dimension of Righe.
    ''' </summary>
    Dim MaxRighe As Integer
    Private m_ConnString As String

    ''' <summary>
    ''' Result of the last header load: the first index is CoVo (full load) or 0 (single entry), the
    ''' second a T_Testata value; cells that were not loaded hold empty strings.
    ''' </summary>
    Dim Testate(,) As String
    ''' <summary>
    ''' Result of the last row load, indexed by entry slot, row number Nuri and T_Riga column.
    ''' </summary>
    Dim Righe(,,) As String

    Public Property CoVo() As Integer
        Get
            ' Returns the code parsed from the current combo selection, not the last value
            ' assigned to the property.
            Return m_CoVo
        End Get
        Set(ByVal Value As Integer)
            ' Looks for the item whose code part equals Value. The code is the last four
            ' characters in mode 0 and the first four in mode 1, and the string-to-number
            ' comparison turns "0042" into 42, so Value 42 matches. A new selection raises
            ' SelectedIndexChanged, which sets m_CoVo; when nothing matches, the selection and
            ' m_CoVo stay as they were.
            For Each xx As Object In txtVoci.Items
                Select Case m_Modalita
                    Case 0
                        If Microsoft.VisualBasic.Right(xx.ToString, 4) = Value Then
                            txtVoci.SelectedItem = xx.ToString
                            Exit For
                        End If
                    Case 1
                        If Microsoft.VisualBasic.Left(xx.ToString, 4) = Value Then
                            txtVoci.SelectedItem = xx.ToString
                            Exit For
                        End If
                End Select
            Next
        End Set
    End Property

    Public Property DeVo() As String
        Get
            Return m_DeVo
        End Get
        Set(ByVal Value As String)
            ' Only sets the combo text; m_DeVo, which the getter returns, changes through the
            ' selection and focus handlers and not here.
            txtVoci.Text = Value
        End Set
    End Property

    ReadOnly Property GetTestate(ByVal CodErogante As Integer, Optional ByVal CoVo As Integer = 0) As String(,)
        Get
            ' Testate is reloaded from the database on every read. A positive CoVo loads that
            ' entry alone into slot 0; zero or less loads all entries by code. Each load creates a
            ' new array with ReDim, so an array returned earlier keeps its old contents.
            If CoVo > 0 Then
                CaricaTestateSistCalcSingolaVoce(CodErogante, CoVo)
            Else
                CaricaTestateSistCalc(CodErogante)
            End If
            Return Testate
        End Get
    End Property

    ReadOnly Property GetRighe(ByVal CodErogante As Integer, ByVal CaricaNote As Boolean, Optional ByVal CoVo As Integer = 0) As String(,,)
        Get
            ' Same reload-on-read pattern for Righe; with CaricaNote set, the scNota column is
            ' also filled from the Note column.
            If CoVo > 0 Then
                CaricaRigheSistCalcSingolaVoce(CodErogante, CoVo, CaricaNote)
            Else
                CaricaRigheSistCalc(CodErogante, CaricaNote)
            End If
            Return Righe
        End Get
    End Property

    Public Property ConnectionString() As String
        Get
            ' Every database method opens its own SqlConnection from this string, so it must be
            ' set before Init or any load.
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property

    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible() = Value
        End Set
    End Property

    Public Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    Public Property ForegroundColor() As Integer
        Get
            ' Exposes ForeColor as an Integer for COM clients, converted through
            ' GetOleColorFromColor and GetColorFromOleColor; BackgroundColor below does the same
            ' for BackColor.
            Return GetOleColorFromColor(ForeColor)
        End Get
        Set(ByVal Value As Integer)
            ForeColor = GetColorFromOleColor(Value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return GetOleColorFromColor(BackColor)
        End Get
        Set(ByVal Value As Integer)
            BackColor = GetColorFromOleColor(Value)
        End Set
    End Property

    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' The getter always returns Nothing, and the setter keeps the base image cleared
            ' whatever it is given, warning only when the value is not Nothing.
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not (Value Is Nothing) Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(sender As Object, e As System.EventArgs) Handles MyBase.LostFocus
        ' Every loss of focus passes the control itself to HandleFocus.
        HandleFocus(Me)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' OnCreateControl is invoked directly once the designer components exist.
        OnCreateControl()
    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overloads Overrides Sub WndProc(ByRef m As Message)
        ' &H7 raises Enter directly. &H210 raises Enter only when WParam is &H201 or &H204 and
        ' focus is not already inside the control, so Enter is not raised again while the user is
        ' already in it. &H2 disposes the control. Every message still reaches MyBase.WndProc at
        ' the end.
        If m.Msg = &H7 Then
            OnEnter(New EventArgs())
        ElseIf m.Msg = &H210 Then
            If m.WParam.ToInt32() = &H201 OrElse m.WParam.ToInt32() = &H204 Then
                If Not Me.ContainsFocus Then
                    OnEnter(New EventArgs)
                End If
            End If
        ElseIf m.Msg = &H2 Then
            ' This check stops Dispose from running again on a control that is already disposed or
            ' is being disposed.
            If Not IsDisposed AndAlso Not Disposing Then
                Dispose()
            End If
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(sender As Object, e As System.Windows.Forms.ControlEventArgs) _
        Handles MyBase.ControlAdded
        ' Each child control that is added is handed to WireUpHandlers together with
        ' ValidationHandler.
        WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(sender As Object, e As EventArgs)
        ' The Leave event listener was doing the focus check before firing the event.
        ' It appears as though this behavior needs to be replicated for the Validation*
        ' events to fire
        If Me.ContainsFocus Then Return

        ' Leave is raised first. Only when CausesValidation is set does Validating follow; a
        ' cancel with an active child sends focus back to that child and skips Validated.
        OnLeave(e)

        If CausesValidation Then
            Dim validationArgs = New CancelEventArgs()
            OnValidating(validationArgs)
            If validationArgs.Cancel AndAlso (Not ActiveControl Is Nothing) Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encodes the text (Nothing as empty) as UTF-8 and deflates it with a zlib header. Closing s finishes the deflate
    ''' stream; reading ms before that would give incomplete data. MemoryStream.ToArray still works
    ''' once the stream is closed. An exception is passed on to the caller.
    ''' </summary>
    Function Compress(ByVal strInput As String) As Byte()

        Try
            ' Funzione per comprimere la stringa originale

            ' Comprime la stringa utilizzando la tecnica ZLib
            Dim bytData() As Byte = System.Text.Encoding.UTF8.GetBytes(If(strInput, ""))
            Dim ms As New MemoryStream()
            Dim s As Stream = New DeflaterOutputStream(ms)
            s.Write(bytData, 0, bytData.Length)
            ' Close must come before ToArray because the last compressed bytes are written only
            ' when the deflate stream finishes.
            s.Close()
            Return ms.ToArray()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reverses Compress by inflating the zlib data in chunks into msOut and then decoding the
    ''' whole result as UTF-8. Corrupt or truncated data makes the read loop throw and returns an
    ''' empty string, which XmlDocument.Load in the loaders then rejects. Only the loop is inside
    ''' Try, so a Nothing input fails while the MemoryStream is built and the exception reaches the
    ''' caller.
    ''' </summary>
    Function DeCompress(ByVal bytInput As Byte()) As String

        ' Funzione per decomprimere la stringa originale
        Dim strOutput As String = String.Empty
        Dim totalLen As Integer = 0

        ' Decomprime l'array di byte utilizzando la tecnica Zlib

        Dim bytData As Byte() = New Byte(4096) {}
        Dim s As New ICSharpCode.SharpZipLib.Zip.Compression.Streams.InflaterInputStream(New MemoryStream(bytInput))
        Dim msOut As New MemoryStream()

        Try
            While True
                Dim size As Integer = s.Read(bytData, 0, bytData.Length)
                ' Read returns 0 only at the end of the data, which ends the loop. Decoding
                ' happens once afterwards, so a multi-byte UTF-8 character split across two chunks
                ' is still decoded whole.
                If size > 0 Then
                    totalLen += size
                    msOut.Write(bytData, 0, size)
                Else
                    Exit While
                End If
            End While
            s.Close()
            strOutput = System.Text.Encoding.UTF8.GetString(msOut.ToArray())
            Return strOutput
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Upserts one record keyed by CodErogante and CoVo: the IF NOT EXISTS batch inserts when no
    ''' record exists and updates it otherwise, so saving the same entry twice leaves a single
    ''' record. The three texts go in compressed, as binary parameters. NRighe is stored as a plain
    ''' number that the row loaders later use as the upper row index of Righe, so it must be at
    ''' least the highest Nuri in sRighe. Returns True on success; on any failure it shows the
    ''' exception with the erogante and entry and returns False.
    ''' </summary>
    Public Function SalvaSistCalc(ByVal sTestata As String, ByVal sRighe As String, ByVal sNote As String, ByVal Erogante As Integer, ByVal CoVo As Integer, ByVal NRighe As Integer) As Boolean

        Dim strSql As String = ""

        Dim SQLConnSalva As New SqlConnection(m_ConnString)

        Try
            strSql = "IF NOT EXISTS (SELECT * FROM Z_Sca " & _
                       " WHERE CodErogante = " & Erogante & _
                       " AND covo = " & CoVo & ")"
            strSql = strSql & " BEGIN "
            strSql = strSql & "    INSERT INTO z_SCa (CodErogante, CoVo, Testata, Righe, Note, NRighe) "
            strSql = strSql & "    VALUES (" & Erogante & "," & CoVo & ",@Testata,@Righe,@Note, " & NRighe & ")"
            strSql = strSql & " END "
            strSql = strSql & " ELSE "
            strSql = strSql & " BEGIN "
            strSql = strSql & "    UPDATE z_SCa SET Testata = @Testata, Righe = @Righe, Note = @Note, NRighe = " & NRighe
            strSql = strSql & "    WHERE CodErogante = " & Erogante & _
                              " AND covo = " & CoVo
            strSql = strSql & " END "
            Dim SQLCmdSalva As SqlCommand = _
                    New SqlCommand(strSql, SQLConnSalva)
            ' Compress turns Nothing into an empty text, so a missing part is saved as a
            ' compressed empty string rather than NULL.
            SQLCmdSalva.Parameters.Add("@Testata", SqlDbType.Binary).Value = Compress(sTestata)
            SQLCmdSalva.Parameters.Add("@Righe", SqlDbType.Binary).Value = Compress(sRighe)
            SQLCmdSalva.Parameters.Add("@Note", SqlDbType.Binary).Value = Compress(sNote)
            SQLConnSalva.Open()
            SQLCmdSalva.ExecuteNonQuery()
            SQLConnSalva.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString + "Erogante: " & CStr(Erogante) & " - Voce: " & CoVo)
            Return False
        Finally
            ' This also closes the connection on the failure path; a second Close after the one in
            ' the Try has no effect.
            SQLConnSalva.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the decompressed Testata XML of one entry, or an empty string when the record does
    ''' not exist or anything fails, without showing a message. StringaRigheSistCalc and
    ''' StringaNoteSistCalc below do the same for the Righe and Note columns.
    ''' </summary>
    Function StringaTestataSistCalc(ByVal Erogante As Integer, ByVal CoVo As Integer) As String

        Dim strSql As String = ""

        Dim SQLConnStringa As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            strSql = "SELECT Testata FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante & _
                              " AND covo = " & CoVo
            SQLConnStringa.Open()
            Dim SQLCmdStringa As SqlCommand = New SqlCommand(strSql, SQLConnStringa)
            Dim SQLRead As SqlDataReader = SQLCmdStringa.ExecuteReader(CommandBehavior.Default)
            ' Only the first matching record is read; the key used by SalvaSistCalc keeps one
            ' record per erogante and entry.
            If SQLRead.Read Then
                ' GetValue returns DBNull for a NULL column, which fails this cast and lands in
                ' the Catch, giving an empty string.
                Dim sTmp As Byte() = CType(SQLRead.GetValue(0), Byte())
                sTemp = DeCompress(sTmp)
            End If
            SQLConnStringa.Close()
            Return sTemp
        Catch ex As Exception
            sTemp = ""
            Return sTemp
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as StringaTestataSistCalc, reading the Righe column.
    ''' </summary>
    Function StringaRigheSistCalc(ByVal Erogante As Integer, ByVal CoVo As Integer) As String

        Dim strSql As String = ""

        Dim SQLConnStringa As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            strSql = "SELECT Righe FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante & _
                              " AND covo = " & CoVo
            SQLConnStringa.Open()
            Dim SQLCmdStringa As SqlCommand = New SqlCommand(strSql, SQLConnStringa)
            Dim SQLRead As SqlDataReader = SQLCmdStringa.ExecuteReader(CommandBehavior.Default)
            If SQLRead.Read Then
                Dim sTmp As Byte() = CType(SQLRead.GetValue(0), Byte())
                sTemp = DeCompress(sTmp)
            End If
            SQLConnStringa.Close()
            Return sTemp
        Catch ex As Exception
            sTemp = ""
            Return sTemp
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as StringaTestataSistCalc, reading the Note column.
    ''' </summary>
    Function StringaNoteSistCalc(ByVal Erogante As Integer, ByVal CoVo As Integer) As String

        Dim strSql As String = ""

        Dim SQLConnStringa As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            strSql = "SELECT Note FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante & _
                              " AND covo = " & CoVo
            SQLConnStringa.Open()
            Dim SQLCmdStringa As SqlCommand = New SqlCommand(strSql, SQLConnStringa)
            Dim SQLRead As SqlDataReader = SQLCmdStringa.ExecuteReader(CommandBehavior.Default)
            If SQLRead.Read Then
                Dim sTmp As Byte() = CType(SQLRead.GetValue(0), Byte())
                sTemp = DeCompress(sTmp)
            End If
            SQLConnStringa.Close()
            Return sTemp
        Catch ex As Exception
            sTemp = ""
            Return sTemp
        End Try
    End Function

    ''' <summary>
    ''' Loads every header of the erogante into Testate, one slot per entry code. Each record's
    ''' Testata XML is decompressed, and the children of its first Testata element are copied by
    ''' name into the slot chosen by CoVo. Names are matched case-sensitively: unknown children are
    ''' ignored and missing ones leave an empty string. A failure on any record shows a message
    ''' naming the last CoVo read and ends the load, keeping the slots already filled.
    ''' </summary>
    Private Sub CaricaTestateSistCalc(ByVal Erogante As Integer)

        Dim CoVo As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try

            SQLConnCarica.Open()

            ' Testate is recreated only after the connection opens, so a failed Open leaves the
            ' previous contents in place, while a later failure leaves a freshly cleared array
            ' that is partly filled.
            InizializzaArrayTestate(MaxTestate)

            strSql = "SELECT Testata FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " ORDER BY CoVo"
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                byteTemp = CType(SQLReadCarica.GetValue(0), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                ' An empty string from DeCompress makes Load throw, so one unreadable record stops
                ' the load of all the records after it.
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Testata")
                ' Only xNl(0), the first Testata element, is read; a document without one yields
                ' Nothing there, and the access to its ChildNodes throws into the Catch.
                For II As Integer = 0 To xNl(0).ChildNodes.Count - 1
                    Select Case xNl(0).ChildNodes.Item(II).Name
                        ' CoVo chooses the target slot for the children that follow it, so the
                        ' CoVo element must come before the other fields; a field listed earlier
                        ' goes into the previous record's slot, or slot 0 for the first record.
                        ' Example: a record with CoVo 42 writes its DeVo into Testate(42, 1).
                        Case "CoVo"
                            CoVo = CInt(xNl(0).ChildNodes.Item(II).InnerText)
                            ' Stored through CInt, so a text "0042" is kept as "42"; CaricaCombo
                            ' pads it back to four digits.
                            Testate(CoVo, T_Testata.scCoVo) = CInt(xNl(0).ChildNodes.Item(II).InnerText)
                        Case "DeVo"
                            Testate(CoVo, T_Testata.scDeVo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Tipo"
                            Testate(CoVo, T_Testata.scTipo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "INPS"
                            Testate(CoVo, T_Testata.scINPS) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "IRPE"
                            Testate(CoVo, T_Testata.scIRPE) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "TFRA"
                            Testate(CoVo, T_Testata.scTFRA) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D201"
                            Testate(CoVo, T_Testata.scD201) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D202"
                            Testate(CoVo, T_Testata.scD202) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D203"
                            Testate(CoVo, T_Testata.scD203) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D204"
                            Testate(CoVo, T_Testata.scD204) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D205"
                            Testate(CoVo, T_Testata.scD205) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D206"
                            Testate(CoVo, T_Testata.scD206) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D207"
                            Testate(CoVo, T_Testata.scD207) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D208"
                            Testate(CoVo, T_Testata.scD208) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D209"
                            Testate(CoVo, T_Testata.scD209) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D210"
                            Testate(CoVo, T_Testata.scD210) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Qual"
                            Testate(CoVo, T_Testata.scQual) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Inib"
                            Testate(CoVo, T_Testata.scInib) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Stdc"
                            Testate(CoVo, T_Testata.scStdc) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Prot"
                            Testate(CoVo, T_Testata.scProt) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "STCe"
                            Testate(CoVo, T_Testata.scSTCe) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "STBo"
                            Testate(CoVo, T_Testata.scSTBo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Modificata"
                            Testate(CoVo, T_Testata.scModificata) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Utente"
                            Testate(CoVo, T_Testata.scUtente) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "T_Modifica"
                            Testate(CoVo, T_Testata.scT_Modifica) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Origine"
                            Testate(CoVo, T_Testata.scOrigine) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Protezione"
                            Testate(CoVo, T_Testata.scProtezione) = xNl(0).ChildNodes.Item(II).InnerText.Trim

                    End Select
                Next
            End While
            SQLConnCarica.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaTestateSistCalc - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Single-entry variant with the same parsing, but Testate is recreated with a single slot and
    ''' everything goes into slot 0. The CoVo parameter filters the query and is then overwritten by
    ''' the CoVo read from the XML, which is the value the error message shows.
    ''' </summary>
    Private Sub CaricaTestateSistCalcSingolaVoce(ByVal Erogante As Integer, ByVal CoVo As Integer)

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try

            SQLConnCarica.Open()

            ' One slot only, so after this load Testate.GetUpperBound(0) is 0 and a rebuilt combo
            ' would list at most this entry.
            InizializzaArrayTestate(0)

            strSql = "SELECT Testata FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " AND CoVo = " & CoVo
            strSql = strSql & " ORDER BY CoVo"
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                byteTemp = CType(SQLReadCarica.GetValue(0), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Testata")
                For II As Integer = 0 To xNl(0).ChildNodes.Count - 1
                    Select Case xNl(0).ChildNodes.Item(II).Name
                        Case "CoVo"
                            CoVo = CInt(xNl(0).ChildNodes.Item(II).InnerText)
                            Testate(0, T_Testata.scCoVo) = CInt(xNl(0).ChildNodes.Item(II).InnerText)
                        Case "DeVo"
                            Testate(0, T_Testata.scDeVo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Tipo"
                            Testate(0, T_Testata.scTipo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "INPS"
                            Testate(0, T_Testata.scINPS) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "IRPE"
                            Testate(0, T_Testata.scIRPE) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "TFRA"
                            Testate(0, T_Testata.scTFRA) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D201"
                            Testate(0, T_Testata.scD201) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D202"
                            Testate(0, T_Testata.scD202) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D203"
                            Testate(0, T_Testata.scD203) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D204"
                            Testate(0, T_Testata.scD204) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D205"
                            Testate(0, T_Testata.scD205) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D206"
                            Testate(0, T_Testata.scD206) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D207"
                            Testate(0, T_Testata.scD207) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D208"
                            Testate(0, T_Testata.scD208) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D209"
                            Testate(0, T_Testata.scD209) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "D210"
                            Testate(0, T_Testata.scD210) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Qual"
                            Testate(0, T_Testata.scQual) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Inib"
                            Testate(0, T_Testata.scInib) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Stdc"
                            Testate(0, T_Testata.scStdc) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Prot"
                            Testate(0, T_Testata.scProt) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "STCe"
                            Testate(0, T_Testata.scSTCe) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "STBo"
                            Testate(0, T_Testata.scSTBo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Modificata"
                            Testate(0, T_Testata.scModificata) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Utente"
                            Testate(0, T_Testata.scUtente) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "T_Modifica"
                            Testate(0, T_Testata.scT_Modifica) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Origine"
                            Testate(0, T_Testata.scOrigine) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                        Case "Protezione"
                            Testate(0, T_Testata.scProtezione) = xNl(0).ChildNodes.Item(II).InnerText.Trim

                    End Select
                Next
            End While
            SQLConnCarica.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaTestateSistCalcSingolaVoce - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reduced variant used by Init. It loads all entries by code, but copies only CoVo and DeVo,
    ''' which is all CaricaCombo needs. The other columns stay empty until a GetTestate call reloads
    ''' Testate.
    ''' </summary>
    Private Sub CaricaTestateSistCalcRidotta(ByVal Erogante As Integer)

        Dim CoVo As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try

            SQLConnCarica.Open()

            InizializzaArrayTestate(MaxTestate)

            strSql = "SELECT Testata FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " ORDER BY CoVo"
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                byteTemp = CType(SQLReadCarica.GetValue(0), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Testata")
                For II As Integer = 0 To xNl(0).ChildNodes.Count - 1
                    Select Case xNl(0).ChildNodes.Item(II).Name
                        Case "CoVo"
                            CoVo = CInt(xNl(0).ChildNodes.Item(II).InnerText)
                            ' Kept as the raw element text, without CInt or Trim, unlike the full
                            ' loader; CaricaCombo's CInt accepts both forms.
                            Testate(CoVo, T_Testata.scCoVo) = xNl(0).ChildNodes.Item(II).InnerText
                        Case "DeVo"
                            Testate(CoVo, T_Testata.scDeVo) = xNl(0).ChildNodes.Item(II).InnerText.Trim
                    End Select
                Next
            End While
            SQLConnCarica.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaTestateSistCalcRidotta - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Recreates Testate with MaxDimensione+1 slots of 27 columns and fills every cell with an
    ''' empty string, so CaricaCombo can skip slots whose CoVo cell is empty. Example: 9999 gives
    ''' 10000 × 27 = 270000 cells.
    ''' </summary>
    Private Sub InizializzaArrayTestate(ByVal MaxDimensione As Integer)
        ReDim Testate(MaxDimensione, MaxElementiTestata)
        For II As Integer = 0 To MaxDimensione
            For JJ As Integer = 0 To MaxElementiTestata
                Testate(II, JJ) = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads the rows of every entry in two passes on one connection. First MAX(NRighe) sizes Righe
    ''' and the array is cleared; then each record's Righe XML is decompressed and every Riga
    ''' element is spread into Righe(CoVo, Nuri, column). Here CoVo comes from the table column, not
    ''' from the XML. Notes, when asked for, are added afterwards by CaricaNoteSistCalc. Any failure
    ''' shows a message and ends the load, keeping the rows read so far.
    ''' </summary>
    Private Sub CaricaRigheSistCalc(ByVal Erogante As Integer, ByVal CaricaNote As Boolean)

        Dim CoVo As Integer
        Dim NuRi As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            SQLConnCarica.Open()
            ' Determino il numero massimo di righe e dimensiono l'array RigheSistCalc
            strSql = "SELECT MAX(NRighe) as M FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            If SQLReadCarica.Read Then
                ' MAX over no records gives NULL, which CInt cannot convert, so the exception goes
                ' straight to the Catch. Example: MaxRighe 20 sizes Righe at 10000 × 21 × 11 =
                ' 2,310,000 cells.
                MaxRighe = CInt(SQLReadCarica.GetValue(0))
                ReDim Righe(9999, MaxRighe, MaxElementiRighe)
            End If
            ' The first reader must be closed before the next command runs, since by default a
            ' SqlConnection allows only one open reader at a time.
            SQLReadCarica.Close()
            SQLCommCarica = Nothing
            AzzeraArrayRighe(MaxTestate)
            strSql = "SELECT CoVo, Righe FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " ORDER BY CoVo"
            SQLCommCarica = New SqlCommand(strSql, SQLConnCarica)
            SQLReadCarica = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                ' Taken from the CoVo column, so the row slot follows the record key even when the
                ' XML carries no code.
                CoVo = SQLReadCarica.GetValue(0)
                byteTemp = CType(SQLReadCarica.GetValue(1), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Riga")
                For II As Integer = 0 To xNl.Count - 1
                    For JJ As Integer = 0 To xNl(II).ChildNodes.Count - 1
                        Select Case xNl(II).ChildNodes.Item(JJ).Name
                            ' Nuri chooses the row for the fields that follow it, so it must come
                            ' first in each Riga. Tag names match case-sensitively ("Nuri",
                            ' "Depa", unlike the T_Riga names), and a Nuri above MaxRighe causes
                            ' an index error.
                            Case "Nuri"
                                NuRi = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                                ' Stored through CInt, like the header code, so leading zeros are
                                ' dropped.
                                Righe(CoVo, NuRi, T_Riga.scNuRi) = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                                Righe(CoVo, NuRi, T_Riga.scCoVo) = CoVo
                            Case "Depa"
                                Righe(CoVo, NuRi, T_Riga.scDePa) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Dein"
                                Righe(CoVo, NuRi, T_Riga.scDein) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpP1"
                                Righe(CoVo, NuRi, T_Riga.scOpP1) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpI1"
                                Righe(CoVo, NuRi, T_Riga.scOpI1) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Oper"
                                Righe(CoVo, NuRi, T_Riga.scOper) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpP2"
                                Righe(CoVo, NuRi, T_Riga.scOpP2) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpI2"
                                Righe(CoVo, NuRi, T_Riga.scOpI2) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Istr"
                                Righe(CoVo, NuRi, T_Riga.scIstr) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                        End Select
                    Next
                Next
            End While
            SQLConnCarica.Close()
            ' Notes run only after the rows because they write into the Righe array sized and
            ' cleared above; the connection is already closed, and CaricaNoteSistCalc opens its
            ' own.
            If CaricaNote Then
                CaricaNoteSistCalc(Erogante)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaRigheSistCalc - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Single-entry variant: the NRighe of that one record sizes Righe as (0, NRighe, 10), the rows
    ''' go into slot 0, and scCoVo is filled from the parameter.
    ''' </summary>
    Private Sub CaricaRigheSistCalcSingolaVoce(ByVal Erogante As Integer, ByVal CoVo As Integer, ByVal CaricaNote As Boolean)

        Dim NuRi As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            SQLConnCarica.Open()
            ' Determino il numero massimo di righe e dimensiono l'array RigheSistCalc
            strSql = "SELECT NRighe as M FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " AND CoVo = " & CoVo
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            ' When the entry has no record, Righe and MaxRighe keep their previous dimensions and
            ' slot 0 of the old array is cleared; if Righe was never dimensioned, that clearing
            ' throws and the Catch reports it.
            If SQLReadCarica.Read Then
                MaxRighe = CInt(SQLReadCarica.GetValue(0))
                ReDim Righe(0, MaxRighe, MaxElementiRighe)
            End If
            SQLReadCarica.Close()
            SQLCommCarica = Nothing
            AzzeraArrayRighe(0)
            strSql = "SELECT CoVo, Righe FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " AND CoVo = " & CoVo
            strSql = strSql & " ORDER BY CoVo"
            SQLCommCarica = New SqlCommand(strSql, SQLConnCarica)
            SQLReadCarica = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                ' Column 1 is Righe; column 0 is selected but not read here, since the query
                ' already fixes the code.
                byteTemp = CType(SQLReadCarica.GetValue(1), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Riga")
                For II As Integer = 0 To xNl.Count - 1
                    For JJ As Integer = 0 To xNl(II).ChildNodes.Count - 1
                        Select Case xNl(II).ChildNodes.Item(JJ).Name
                            Case "Nuri"
                                NuRi = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                                Righe(0, NuRi, T_Riga.scNuRi) = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                                Righe(0, NuRi, T_Riga.scCoVo) = CoVo
                            Case "Depa"
                                Righe(0, NuRi, T_Riga.scDePa) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Dein"
                                Righe(0, NuRi, T_Riga.scDein) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpP1"
                                Righe(0, NuRi, T_Riga.scOpP1) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpI1"
                                Righe(0, NuRi, T_Riga.scOpI1) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Oper"
                                Righe(0, NuRi, T_Riga.scOper) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpP2"
                                Righe(0, NuRi, T_Riga.scOpP2) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "OpI2"
                                Righe(0, NuRi, T_Riga.scOpI2) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                            Case "Istr"
                                Righe(0, NuRi, T_Riga.scIstr) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                        End Select
                    Next
                Next
            End While
            SQLConnCarica.Close()
            If CaricaNote Then
                CaricaNoteSistCalcSingolaVoce(Erogante, CoVo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaRigheSistCalcSingolaVoce - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clears slots 0 to MaxDimensione of Righe for rows 0 to MaxRighe. It relies on Righe already
    ''' having at least these bounds, which the loaders ensure by calling it right after their
    ''' ReDim.
    ''' </summary>
    Private Sub AzzeraArrayRighe(ByVal MaxDimensione As Integer)
        For II As Integer = 0 To MaxDimensione
            For JJ As Integer = 0 To MaxRighe
                For KK As Integer = 0 To MaxElementiRighe
                    Righe(II, JJ, KK) = ""
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills only the scNota column of Righe from each record's Note XML, reading every Note
    ''' element: Nuri chooses the row and a Nota written after it goes there. NuRi carries over
    ''' between elements, so a Note element without its own Nuri writes into the row of the previous
    ''' one. Righe must already be sized by CaricaRigheSistCalc; a Nuri beyond that size raises an
    ''' index error that the Catch reports.
    ''' </summary>
    Private Sub CaricaNoteSistCalc(ByVal Erogante As Integer)

        Dim CoVo As Integer
        Dim NuRi As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            SQLConnCarica.Open()

            strSql = "SELECT CoVo, Note FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " ORDER BY CoVo"
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                ' The slot comes from the CoVo column, matching how CaricaRigheSistCalc placed the
                ' rows.
                CoVo = SQLReadCarica.GetValue(0)
                byteTemp = CType(SQLReadCarica.GetValue(1), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Note")
                For II As Integer = 0 To xNl.Count - 1
                    For JJ As Integer = 0 To xNl(II).ChildNodes.Count - 1
                        Select Case xNl(II).ChildNodes.Item(JJ).Name
                            Case "Nuri"
                                NuRi = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                            Case "Nota"
                                Righe(CoVo, NuRi, T_Riga.scNota) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                        End Select
                    Next
                Next
            End While
            SQLConnCarica.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaNoteSistCalc - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Single-entry variant that writes into slot 0; it must follow CaricaRigheSistCalcSingolaVoce,
    ''' which sized Righe for this entry.
    ''' </summary>
    Private Sub CaricaNoteSistCalcSingolaVoce(ByVal Erogante As Integer, ByVal CoVo As Integer)

        Dim NuRi As Integer

        Dim strSql As String = ""

        Dim SQLConnCarica As New SqlConnection(m_ConnString)

        Dim sTemp As String = ""

        Try
            SQLConnCarica.Open()

            strSql = "SELECT CoVo, Note FROM Z_Sca "
            strSql = strSql & " WHERE CodErogante = " & Erogante
            strSql = strSql & " AND CoVo = " & CoVo
            strSql = strSql & " ORDER BY CoVo"
            Dim SQLCommCarica As New SqlCommand(strSql, SQLConnCarica)
            Dim SQLReadCarica As SqlDataReader = SQLCommCarica.ExecuteReader(CommandBehavior.Default)
            Dim xmlDoc As XmlDocument
            Dim byteTemp As Byte()
            While SQLReadCarica.Read
                ' Overwrites the parameter with the column value, which is the same code given the
                ' filter above.
                CoVo = SQLReadCarica.GetValue(0)
                byteTemp = CType(SQLReadCarica.GetValue(1), Byte())
                sTemp = DeCompress(byteTemp)
                Dim stream As StringReader = New StringReader(sTemp)
                xmlDoc = New XmlDocument
                xmlDoc.Load(stream)
                Dim xNl As XmlNodeList = xmlDoc.GetElementsByTagName("Note")
                For II As Integer = 0 To xNl.Count - 1
                    For JJ As Integer = 0 To xNl(II).ChildNodes.Count - 1
                        Select Case xNl(II).ChildNodes.Item(JJ).Name
                            Case "Nuri"
                                NuRi = CInt(xNl(II).ChildNodes.Item(JJ).InnerText)
                            Case "Nota"
                                Righe(0, NuRi, T_Riga.scNota) = xNl(II).ChildNodes.Item(JJ).InnerText.Trim
                        End Select
                    Next
                Next
            End While
            SQLConnCarica.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " - CaricaNoteSistCalcSingolaVoce - CoVo = " & CoVo)
        Finally
            SQLConnCarica.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Must be called after ConnectionString is set. It loads codes and descriptions into Testate
    ''' and builds the combo from them. With Alfabetico False the mode button is hidden and the
    ''' combo moves to the button's left edge; the display mode itself is not changed.
    ''' </summary>
    Public Sub Init(ByVal CodErogante As Integer, Optional ByVal Alfabetico As Boolean = True)
        CaricaTestateSistCalcRidotta(CodErogante)
        txtVoci.BackColor = txtBackColor1
        cmdAlfCod.Visible = Alfabetico
        If Not Alfabetico Then
            txtVoci.Left = cmdAlfCod.Left
        End If
        CaricaCombo()
    End Sub

    ''' <summary>
    ''' Toggles between the two display modes and rebuilds the list. CaricaCombo empties the text,
    ''' so the direct call to the selection handler finds it empty, zeroes m_CoVo and m_DeVo and
    ''' raises SceltaEffettuata(True).
    ''' </summary>
    Private Sub cmdAlfCod_Click(sender As System.Object, e As System.EventArgs) Handles cmdAlfCod.Click
        Select Case m_Modalita
            Case 0
                m_Modalita = 1
            Case 1
                m_Modalita = 0
        End Select
        CaricaCombo()
        txtVoci.Focus()
        txtPerc_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from whatever Testate holds at that moment, so after a GetTestate call it
    ''' reflects that load. Slots with an empty CoVo are skipped, and the rest are added in slot
    ''' order, which in a full load is code order. The caption is "A" in mode 0 and "C" in mode 1.
    ''' Errors are swallowed and the default cursor is restored either way.
    ''' </summary>
    Private Sub CaricaCombo()
        Me.Cursor = Cursors.WaitCursor
        Dim Il As Integer
        Try
            Select Case m_Modalita
                Case 0
                    cmdAlfCod.Text = "A"
                Case 1
                    cmdAlfCod.Text = "C"
            End Select
            txtVoci.Items.Clear()
            txtVoci.Text = ""
            For Il = 0 To Testate.GetUpperBound(0)
                If Testate(Il, T_Testata.scCoVo) <> "" Then
                    Select Case m_Modalita
                        Case 0
                            ' The code is padded to four digits, so DeVo "Base" with CoVo 42 gives
                            ' "Base - 0042"; the selection parser and the CoVo setter depend on
                            ' this fixed layout.
                            txtVoci.Items.Add(Testate(Il, T_Testata.scDeVo) & " - " & Format(CInt(Testate(Il, T_Testata.scCoVo)), "0000"))
                        Case 1
                            txtVoci.Items.Add(Format(CInt(Testate(Il, T_Testata.scCoVo)), "0000") & " - " & Testate(Il, T_Testata.scDeVo))
                    End Select
                End If
            Next
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only an empty combo clears the selection on focus loss; typed text that matches no item is
    ''' left as it is.
    ''' </summary>
    Private Sub txtVoci_LostFocus(sender As Object, e As System.EventArgs) Handles txtVoci.LostFocus
        If txtVoci.Text = "" Then
            m_CoVo = 0
            m_DeVo = ""
            RaiseEvent SceltaEffettuata(False)
        End If
    End Sub

    ''' <summary>
    ''' Parses the text back into code and description using the layouts built by CaricaCombo. Mode
    ''' 0: "Base - 0042" gives CoVo 42 from the last four characters and DeVo "Base" from the first
    ''' Len - 7 characters, the 7 being " - " plus four digits. Mode 1: "0042 - Base" gives CoVo
    ''' from the first four characters and DeVo from character 8 on. Text in neither layout makes
    ''' CInt throw.
    ''' </summary>
    Private Sub txtPerc_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles txtVoci.SelectedIndexChanged
        If txtVoci.Text <> "" Then
            Select Case m_Modalita
                Case 0
                    m_CoVo = CInt(Microsoft.VisualBasic.Right(txtVoci.Text, 4))
                    m_DeVo = Microsoft.VisualBasic.Left(txtVoci.Text, (Microsoft.VisualBasic.Len(txtVoci.Text) - 7))
                Case 1
                    m_CoVo = CInt(Microsoft.VisualBasic.Left(txtVoci.Text, 4))
                    m_DeVo = Microsoft.VisualBasic.Mid(txtVoci.Text, 8)
            End Select
        Else
            m_CoVo = 0
            m_DeVo = ""
        End If
        ' Raised with True even when the text is empty and the values were just zeroed.
        RaiseEvent SceltaEffettuata(True)
    End Sub

End Class
