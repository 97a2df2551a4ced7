' Provides a COM-visible Windows Forms control that fills a checklist with three-digit erogante
' codes and returns the checked ones as one string. The host sets ParametriConnessione, Modalita,
' Percorso and IDUtente, then calls CaricaCodiciEroganti. In one mode it queries SQL Server for
' codes not yet in G_AnaErog, within the user's enabled range. In the other two it scans Percorso
' for archive files whose first three characters give the code. ElencoEroganti then reads List1's
' checked rows, while the region at the top adapts the UserControl to an ActiveX host through
' registration, click events, color conversion and focus and validation forwarding.
Imports System.Data.SqlClient

Partial Public Class cntCreaEroganti

#Region "Blocco InteropUserControl standard"
    ''' <summary>
    ''' Runs when the assembly is registered for COM and passes the type to ComRegistration;
    ''' Unregister below mirrors it for unregistration.
    ''' </summary>
    <System.Runtime.InteropServices.ComRegisterFunction()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As System.Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <System.Runtime.InteropServices.ComUnregisterFunction()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ' IDs for the COM interfaces for the class.  
    Public Const ClassId As String = "4400eddf-f02b-43f2-b47c-2b8474502c4a"
    Public Const InterfaceId As String = "c6d28fea-6e42-464f-b395-713e3e9780ed"
    Public Const EventsId As String = "5a4956dd-48cb-4668-9f13-dcb1abf63a78"

    ''' <summary>
    ''' Values match the numbers the host passes through Modalita; a value outside 0 to 2 matches no
    ''' Case in CaricaCodiciEroganti and leaves the list empty with both labels blank.
    ''' </summary>
    Private Enum E_ModalitaCopia
        ZalberixPagPLUS = 0
        NuovoErogante = 1
        JSON = 2
    End Enum

    Public Event Click()
    Public Event DblClick()

    ''' <summary>
    ''' Re-raises the base Click and DoubleClick as parameterless events the COM host can handle.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ' Expose underlying properties that are hidden due to the ComVisibleAttribute(False) applied
    ' to UserControl
    Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    ' For background and foreground colors we convert the .NET Color object to a BGR integer to make
    ' the colors more accessible to users of the ActiveX control
    Public Property ForegroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ''' <summary>
    ''' The getter always yields Nothing and the setter always clears the base image, showing a
    ''' message box only when a non-null image was given.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If

            MyBase.BackgroundImage = Nothing
        End Set
    End Property

#End Region

    Private m_ConnString As String
    ''' <summary>
    ''' Defaults to 1, so a host that never sets Modalita gets the list of free codes.
    ''' </summary>
    Private m_Modalita As Integer = E_ModalitaCopia.NuovoErogante
    Private m_Percorso As String = String.Empty
    Private m_IDUtente As Integer

    ''' <summary>
    ''' Used by EseguiSQL; CaricaCodiciEroganti replaces it with a freshly opened connection on
    ''' every call, and it becomes Nothing if that open fails.
    ''' </summary>
    Private GlobERO As New SqlConnection
    Private Const MaxEroganti As Integer = 999
    ''' <summary>
    ''' Zero mask as wide as MaxEroganti has digits: Format(999, "") gives "999", three characters,
    ''' so sForm is "000" and Format(7, sForm) yields "007".
    ''' </summary>
    Private sForm As String = StrDup(Trim(Format(MaxEroganti, "")).Length, "0")

    Public Property ParametriConnessione As String
        Get
            Return m_ConnString
        End Get
        Set(value As String)
            m_ConnString = value
        End Set
    End Property

    ''' <summary>
    ''' Modalità:
    ''' 0= Ripristino ZALBERIX (Procedura ZALBERIXPagPLUS)
    ''' 1= Crea Eroganti
    ''' 2= Ripristino JSON
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Modalita As Integer
        Get
            Return m_Modalita
        End Get
        Set(value As Integer)
            m_Modalita = value
        End Set
    End Property

    Public Property Percorso() As String
        Get
            Return m_Percorso
        End Get
        Set(ByVal value As String)
            m_Percorso = value
        End Set
    End Property

    ''' <summary>
    ''' Every read rebuilds the string from the checked rows; assigning has no effect.
    ''' </summary>
    Public Property ElencoEroganti As String
        Get
            Return CreaElencoEroganti()
        End Get
        Set(value As String)
            ' Non fa nulla.
        End Set
    End Property

    ' Interfaccia per l'ID dell'utente
    Public Property IDUtente As Integer
        Get
            Return m_IDUtente
        End Get
        Set(value As Integer)
            m_IDUtente = value
        End Set
    End Property
    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub
    Public Sub New()
        ' Correzione di Bug InteropFormTools
        Me.InitializeComponent()
        OnCreateControl()
    End Sub

    <System.Security.Permissions.SecurityPermission( _
        System.Security.Permissions.SecurityAction.LinkDemand, _
       Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = &H7 Then
            Me.OnEnter(New EventArgs)
        ElseIf m.Msg = &H210 AndAlso (m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204) Then
            If Not Me.ContainsFocus Then Me.OnEnter(New EventArgs)
        ElseIf m.Msg = &H2 Then
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Me.Dispose()
            End If
        End If
        'Let windows process the message
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Each child added to the control gets ValidationHandler wired by ActiveXControlHelpers, so
    ''' control-level validation runs when focus leaves a child.
    ''' </summary>
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    ''' <summary>
    ''' Does nothing while focus is still inside the control. Once it has left, raises Leave, then,
    ''' if CausesValidation is set, Validating; a cancelled validation sends focus back to the
    ''' active child, otherwise Validated is raised.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ContainsFocus Then Exit Sub
        Me.OnLeave(e)
        If Not Me.CausesValidation Then Exit Sub
        Dim selfValidate As New System.ComponentModel.CancelEventArgs
        Me.OnValidating(selfValidate)
        If selfValidate.Cancel AndAlso Me.ActiveControl IsNot Nothing Then
            Me.ActiveControl.Focus()
        Else
            Me.OnValidated(e)
        End If
    End Sub

    ''' <summary>
    ''' Uses only m_ConnString: path appears only in the error message, and Pwd and tipo are not
    ''' read. Returns an open connection, or Nothing after showing the error.
    ''' </summary>
    Public Function ImpostaConnOleDb(ByVal path As String, Optional ByVal Pwd As String = "", _
        Optional ByVal tipo As Integer = 1) As SqlConnection

        Dim lrsConn As New SqlConnection
        Try
            ' The host's connection string is a SqlClient one, without a provider.
            lrsConn.ConnectionString = m_ConnString
            lrsConn.Open()
            Return lrsConn

        Catch e As Exception
            MsgBox(e.Message & " in procedure " & "ImpostaConnOleDb" & vbCrLf & path)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs a non-query on GlobERO and reports success; any exception, including GlobERO being
    ''' Nothing, is shown in a message box and gives False.
    ''' </summary>
    Public Function EseguiSQL(ByVal stSQL As String) As Boolean

        Dim ins As New SqlCommand
        Try
            ins.CommandText = stSQL
            ins.Connection = GlobERO
            ins.ExecuteNonQuery()
            ins = Nothing
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & " in " & "EseguiSQL")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On failure rs is left as the caller passed it, so a caller that passed Nothing fails on its
    ''' first Read.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader)

        Dim ins As New SqlCommand
        Try
            ins.CommandText = stSQL
            ' Each reader on a connection of its own, closed with it, as the OLE DB provider gave: the
            ' readers are open several at once.
            ins.Connection = New SqlClient.SqlConnection(m_ConnString)
            ins.Connection.Open()
            ' CloseConnection ties the connection to the reader, so rs.Close releases both.
            rs = ins.ExecuteReader(CommandBehavior.CloseConnection)

            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message & " in " & "EseguiSQLRS")
        End Try
    End Sub
    Public Sub CaricaCodiciEroganti()
        ' Indices 0 to 999, so UBound(v) is 999; each slot records whether that code was found.
        Dim v(999) As Boolean
        Dim DalIDErogante As Integer
        Dim AlIDErogante As Integer
        Dim rsTMP As SqlDataReader = Nothing
        Dim rsERO As SqlDataReader = Nothing

        ' Any exception in the load is absorbed by the empty Catch at the end without a message,
        ' leaving labels and list as they were when it occurred.
        Try
            ' Disposes the previous connection before opening a new one, so repeated loads do not
            ' accumulate open connections.
            If GlobERO IsNot Nothing Then GlobERO.Dispose()
            GlobERO = ImpostaConnOleDb("", "", 1)
            Label1.Text = ""
            Label2.Text = ""
            List1.Items.Clear()
            Select Case m_Modalita
                Case E_ModalitaCopia.NuovoErogante
                    ' Elenco eroganti non ancora caricati
                    Label1.Text = UCase("Codici disponibili")
                    Dim stSQL As String = "SELECT CodErogante FROM G_AnaErog "
                    EseguiSQLRS(stSQL, rsTMP)
                    ' Marks each code already present; a code outside 0 to 999 throws and ends the
                    ' load with the list still empty.
                    While rsTMP.Read
                        v(rsTMP("coderogante")) = True
                    End While
                    rsTMP.Close()

                    ' Aggiunta 08/02/2016 limitazione Range Eroganti in funzione dell'utente
                    stSQL = "SELECT ErogAbilitatiDal, ErogAbilitatiAl FROM APWGEN..A_Utenti WHERE IDUtente = " & m_IDUtente
                    EseguiSQLRS(stSQL, rsERO)
                    If rsERO.Read Then
                        DalIDErogante = Nz(rsERO("ErogAbilitatiDal"), 0)
                        AlIDErogante = Nz(rsERO("ErogAbilitatial"), 0)
                    End If
                    rsERO.Close()

                    ' The user's range applies only when both ends are non-zero; if either is zero
                    ' or no user row was read, the full 1 to 999 range is used. Example: Dal 100
                    ' and Al 199 lists only the free codes from 100 to 199.
                    If Not (DalIDErogante = 0) And Not (AlIDErogante = 0) Then
                    Else
                        DalIDErogante = 1
                        AlIDErogante = UBound(v)
                    End If
                    ' 08/02/2016 fine modifica

                    For i As Integer = DalIDErogante To AlIDErogante
                        If Not v(i) Then
                            List1.Items.Add(Format(i, sForm))
                        End If
                    Next

                Case E_ModalitaCopia.ZalberixPagPLUS
                    ' Elenco eroganti disponibili ( file zippati )                    
                    Label1.Text = UCase("Ripristini disponibili")
                    Label2.Text = m_Percorso
                    ' Strips one trailing backslash so the pattern below has exactly one; an empty
                    ' Percorso makes Substring throw and ends the load with an empty list.
                    If m_Percorso.Substring(m_Percorso.Length - 1) = "\" Then
                        m_Percorso = m_Percorso.Substring(0, m_Percorso.Length - 1)
                    End If
                    ' Dir$ returns the first file matching the pattern, and each later call
                    ' without arguments returns the next, until an empty string. The first three
                    ' characters give the code: "042ARC99.zdt" marks slot 42, later listed as
                    ' "042"; non-numeric characters there throw and end the load.
                    Dim w As String = Dir$(m_Percorso & "\???ARC99.zdt")
                    Do While w <> ""
                        v(CType(w.Substring(0, 3), Integer)) = True
                        w = Dir$()
                    Loop

                    ' Code 0 is never listed, even when a matching file marked it.
                    For i As Integer = 1 To UBound(v)
                        If v(i) Then
                            List1.Items.Add(Format(i, sForm))
                        End If
                    Next

                Case E_ModalitaCopia.JSON
                    Label1.Text = UCase("Ripristini disponibili")
                    Label2.Text = m_Percorso
                    ' Elenco eroganti disponibili ( file zippati )
                    If m_Percorso.Substring(m_Percorso.Length - 1) = "\" Then
                        m_Percorso = m_Percorso.Substring(0, m_Percorso.Length - 1)
                    End If

                    ' Same scan as the previous case, with the .jdt extension.
                    Dim w As String = Dir$(m_Percorso & "\???ARC99.jdt")
                    Do While w <> ""
                        v(CType(w.Substring(0, 3), Integer)) = True
                        w = Dir$()
                    Loop

                    For i As Integer = 1 To UBound(v)
                        If v(i) Then
                            List1.Items.Add(Format(i, sForm))
                        End If
                    Next

            End Select


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Joins the text of the checked rows in list order with no separator, so checking 7 and 12
    ''' returns "007012"; no checked rows give an empty string.
    ''' </summary>
    Private Function CreaElencoEroganti() As String

        CreaElencoEroganti = ""
        For Each o In List1.CheckedItems
            CreaElencoEroganti = CreaElencoEroganti & o.Text
        Next

    End Function

    ''' <summary>
    ''' Checks every row; Button2 below unchecks every row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For z As Integer = 0 To List1.Items.Count - 1
            List1.Items(z).Checked = True
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        For z As Integer = 0 To List1.Items.Count - 1
            List1.Items(z).Checked = False
        Next

    End Sub

    ''' <summary>
    ''' Delegates focus handling to ActiveXControlHelpers when the control loses focus.
    ''' </summary>
    Private Sub UserControl_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    ''' <summary>
    ''' Releases the connection when the control is disposed; the Nothing check covers a failed open
    ''' in CaricaCodiciEroganti.
    ''' </summary>
    Private Sub cntCreaEroganti_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If GlobERO IsNot Nothing Then GlobERO.Dispose()
    End Sub

End Class
