Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.InteropFormTools
Imports System.Runtime.InteropServices
Imports APPArchiviazione
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Data.SqlClient

''' <summary>
''' These three GUIDs must stay equal to ClassId, InterfaceId and EventsId below. Changing any of
''' them means existing COM hosts registered against the old ones no longer find the control.
''' </summary>
<ComClass("5a1a5b0d-9479-46c6-8a96-3197dd944acc", "a6b9b9b6-ffee-4bfa-83d3-c5fb7e337216", "252ba119-89a7-4092-93f5-9b326ebff4ff")> _
Public Class cntRevisioni

#Region "Added"
    ' Associa l'ident della classe del controllo, è unico
    Public Const ClassId As String = "5a1a5b0d-9479-46c6-8a96-3197dd944acc"
    ' L'interfaccia viene calcolata e deve essere unica, altrimenti util Class Object
    Public Const InterfaceId As String = "a6b9b9b6-ffee-4bfa-83d3-c5fb7e337216"
    ' L'evento viene calcolato e deve essere unico, altrimenti util Class Object
    Public Const EventsId As String = "252ba119-89a7-4092-93f5-9b326ebff4ff"

#Region "COM Registration"
    ' These routines perform the additional COM registration needed by the user control.

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunctionAttribute()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t) 'Utilizzo custom in quanto il registro di windows è troppo stupido a leggere i percorso icon con spazio
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunctionAttribute()> _
      Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t) 'Utilizzo custom in quanto il registro di windows è troppo stupido a leggere i percorso icon con spazio
    End Sub
#End Region

#Region "COM Events"
    ' Events are defined here.  This allows other languages, such as VBScript, to program
    ' the user control, almost as if it were a Visual Basic control.

    ' These are the signatures for the event handlers.
    Public Delegate Sub ClickEventHandler()
    Public Delegate Sub DblClickEventHandler()

    ' These event handlers will give developers easy-to-program events for the container.
    Public Event Click As ClickEventHandler
    Public Event DblClick As DblClickEventHandler

    ' These routines will map the events from the base class to the event interface.

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub
#End Region
#End Region

#Region "Interfaces and Events"
    ' Here you can define the interfaces and events for your user control.
    ' Making an ocx is the same as making an assembly with a few differences:
    ' 1. Add the COM registration methods above.
    ' 2. Make sure that your ocx class has at least one interface described 
    '    in the [interfaceGuid] GUID.
    ' 3. Mark this interface as dispatch and add the appropriate DispIDs.
    ' 4. Add the appropriate methods to the interface.
    ' 5. Define the events in the interface.
#End Region

#Region "Propriety Delegati"
    ''' <summary>
    ''' This is redeclared so the property is part of this class's COM interface.
    ''' </summary>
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

    Public Overloads Property ForegroundColor() As Integer
        Get
            ' COM hosts pass colours as OLE colour integers. They are converted both ways here so
            ' the container can read and set ForeColor.
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.ForeColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    Public Overloads Property BackgroundColor() As Integer
        Get
            Return ActiveXControlHelpers.GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal Value As Integer)
            MyBase.BackColor = ActiveXControlHelpers.GetColorFromOleColor(Value)
        End Set
    End Property

    ''' <summary>
    ''' Getting this property always returns Nothing. Setting a non-null image shows a message box,
    ''' and the base image is cleared either way.
    ''' </summary>
    Public Overloads Overrides Property BackgroundImage() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub
#End Region

#Region "Focus Issue"
    ' this handler is needed to ensure the focus issue is properly handled.

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Call ActiveXControlHelpers.HandleFocus(Me)
    End Sub

#End Region

#Region "Sub New"
    ''' <summary>
    ''' These public fields hold the last result of each call. SRevisioni has indexes 0 to 14, one
    ''' per column read in Revisioni.
    ''' </summary>
    Public SRevisioni(14) As String
    Public SNotizie(,) As String
    Public SAbilitazioni(,) As String
    Public SVersioniDupliche(,) As String

    Sub New()
        ' Initialise the control
        Call InitializeComponent()
        Call OnCreateControl()
    End Sub

#End Region

#Region "WndProc"
    ' This ensure that the enter event is fired.

    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)

        If m.Msg = &H7 Then  'WM_SETFOCUS
            Me.OnEnter(New System.EventArgs)
        ElseIf m.Msg = &H210 Then    'WM_PARENTNOTIFY

            ' A left or right click on a child control raises Enter, unless focus is already
            ' inside this control. Without this, clicking a child would not raise Enter.
            If ((m.WParam.ToInt32() = &H201) OrElse (m.WParam.ToInt32() = &H204)) Then 'WM_LBUTTONDOWN or WM_RBUTTONDOWN 
                If Not Me.ContainsFocus Then
                    Me.OnEnter(New System.EventArgs)
                End If
            End If
        ElseIf m.Msg = &H2 Then    'WM_DESTROY
            ' When the host destroys the window, the control disposes itself. The check stops
            ' Dispose from running again on a control that is already being torn down.
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Dispose()
            End If
        End If

        MyBase.WndProc(m)
    End Sub
#End Region

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded

        ' Add the handlers to the container.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)

    End Sub

#Region "Validation"
    ' This ensures that any child control validation events get fired.
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While focus is still inside the control, nothing is raised. Leave and validation happen
        ' only once focus has left.
        If Me.ContainsFocus Then
            Return
        End If

        Me.OnLeave(e)

        If Me.CausesValidation Then
            Dim cea As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(cea)
            ' If validation is cancelled, focus goes back to the child that had it, and Validated
            ' is not raised.
            If cea.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If

    End Sub
#End Region

#Region "Sezioni Utente"

    Public Function Revisioni(ByVal stringa As String) As String()

        Dim myWebservice As New WSRevisioni.Service
        Dim ds As DataSet = myWebservice.GetRevisioni(stringa)

        ' This expects at least one row in "Versioni". With none, Rows(0) throws and the exception
        ' goes to the caller. Only the first row is read.
        Me.SRevisioni(0) = ds.Tables("Versioni").Rows(0).Item("Versione").ToString
        Me.SRevisioni(1) = ds.Tables("Versioni").Rows(0).Item("Descrizione").ToString
        Me.SRevisioni(2) = ds.Tables("Versioni").Rows(0).Item("VErog").ToString
        Me.SRevisioni(3) = ds.Tables("Versioni").Rows(0).Item("ECUD").ToString
        Me.SRevisioni(4) = ds.Tables("Versioni").Rows(0).Item("FErog").ToString
        Me.SRevisioni(5) = ds.Tables("Versioni").Rows(0).Item("FCUD").ToString
        Me.SRevisioni(6) = ds.Tables("Versioni").Rows(0).Item("TipoDitta").ToString
        Me.SRevisioni(7) = ds.Tables("Versioni").Rows(0).Item("Abilitato").ToString
        Me.SRevisioni(8) = ds.Tables("Versioni").Rows(0).Item("Saldo").ToString
        Me.SRevisioni(9) = ds.Tables("Versioni").Rows(0).Item("Controllo").ToString
        Me.SRevisioni(10) = ds.Tables("Versioni").Rows(0).Item("Valido").ToString
        Me.SRevisioni(11) = ds.Tables("Versioni").Rows(0).Item("DTPubblicazione").ToString
        Me.SRevisioni(12) = ds.Tables("Versioni").Rows(0).Item("DErog").ToString
        Me.SRevisioni(13) = ds.Tables("Versioni").Rows(0).Item("VersioneMassima").ToString
        Me.SRevisioni(14) = ds.Tables("Versioni").Rows(0).Item("DCUD").ToString

        ' This returns the field itself, not a copy. A later call overwrites the same 15 slots, so
        ' an array a caller got earlier shows the new values.
        Return Me.SRevisioni

    End Function

    Public Function Notizie(ByVal stringa As String) As String(,)

        Dim myWebservice As New WSRevisioni.Service
        Dim ds As DataSet = myWebservice.GetNotizie(stringa)

        ' With zero rows this becomes SNotizie(-1, 10), an array with no rows, and the loop does
        ' not run. Each call replaces the previous array, because ReDim here has no Preserve.
        ReDim Me.SNotizie(ds.Tables("Notizie").Rows.Count - 1, 10)

        For i As Long = 0 To ds.Tables("Notizie").Rows.Count - 1
            ' Columns 4 to 8 are never filled and stay Nothing. Controllo and Valido are always at
            ' 9 and 10, the same layout as SAbilitazioni and SVersioniDupliche.
            Me.SNotizie(i, 0) = ds.Tables("Notizie").Rows(i).Item("Codice").ToString
            Me.SNotizie(i, 1) = ds.Tables("Notizie").Rows(i).Item("Data").ToString
            Me.SNotizie(i, 2) = ds.Tables("Notizie").Rows(i).Item("Titolo").ToString
            Me.SNotizie(i, 3) = ds.Tables("Notizie").Rows(i).Item("Link").ToString
            Me.SNotizie(i, 9) = ds.Tables("Notizie").Rows(i).Item("Controllo").ToString
            Me.SNotizie(i, 10) = ds.Tables("Notizie").Rows(i).Item("Valido").ToString
        Next

        Return Me.SNotizie

    End Function

    Public Function Abilitazioni(ByVal stringa As String) As String(,)

        Try

            Dim myWebservice As New WSRevisioni.Service
            Dim ds As DataSet = myWebservice.GetAbilitazioni(stringa)

            If ds.Tables("vw_ListaCodici").Rows.Count > 0 Then

                ReDim Me.SAbilitazioni(ds.Tables("vw_ListaCodici").Rows.Count - 1, 10)
                For i As Long = 0 To ds.Tables("vw_ListaCodici").Rows.Count - 1
                    Me.SAbilitazioni(i, 0) = ds.Tables("vw_ListaCodici").Rows(i).Item("IDProg").ToString
                    Me.SAbilitazioni(i, 1) = ds.Tables("vw_ListaCodici").Rows(i).Item("Chiave").ToString
                    Me.SAbilitazioni(i, 2) = ds.Tables("vw_ListaCodici").Rows(i).Item("Nominativo").ToString
                    Me.SAbilitazioni(i, 3) = ds.Tables("vw_ListaCodici").Rows(i).Item("Programma").ToString
                    Me.SAbilitazioni(i, 9) = ds.Tables("vw_ListaCodici").Rows(i).Item("Controllo").ToString
                    Me.SAbilitazioni(i, 10) = ds.Tables("vw_ListaCodici").Rows(i).Item("Valido").ToString
                Next

            Else

                ' With no rows, the caller gets a single placeholder row instead of an empty
                ' array. The integer 0 is stored as the string "0" in columns 0 and 10.
                ReDim Me.SAbilitazioni(0, 10)
                Me.SAbilitazioni(0, 0) = 0
                Me.SAbilitazioni(0, 1) = ""
                Me.SAbilitazioni(0, 2) = ""
                Me.SAbilitazioni(0, 3) = ""
                Me.SAbilitazioni(0, 9) = "ALAPAGPLUSSERVICE"
                Me.SAbilitazioni(0, 10) = 0


            End If

        Catch ex As Exception

            ' Any failure, including a web service error, gives the same placeholder row as an
            ' empty result, so the caller cannot tell the two apart.
            ReDim Me.SAbilitazioni(0, 10)
            Me.SAbilitazioni(0, 0) = 0
            Me.SAbilitazioni(0, 1) = ""
            Me.SAbilitazioni(0, 2) = ""
            Me.SAbilitazioni(0, 3) = ""
            Me.SAbilitazioni(0, 9) = "ALAPAGPLUSSERVICE"
            Me.SAbilitazioni(0, 10) = 0

        End Try

        Return Me.SAbilitazioni

    End Function

    Public Function VersioniDupliche(ByVal stringa As String) As String(,)

        Dim myWebservice As New WSRevisioni.Service
        Dim ds As DataSet = myWebservice.GetVersioneDupliche(stringa)

        ReDim Me.SVersioniDupliche(ds.Tables("VersioniDupliche").Rows.Count - 1, 10)

        For i As Long = 0 To ds.Tables("VersioniDupliche").Rows.Count - 1
            Me.SVersioniDupliche(i, 0) = ds.Tables("VersioniDupliche").Rows(i).Item("Periodo").ToString
            Me.SVersioniDupliche(i, 1) = ds.Tables("VersioniDupliche").Rows(i).Item("Versione").ToString
            Me.SVersioniDupliche(i, 2) = ds.Tables("VersioniDupliche").Rows(i).Item("Operazione").ToString
            Me.SVersioniDupliche(i, 3) = ds.Tables("VersioniDupliche").Rows(i).Item("TipoDitta").ToString
            Me.SVersioniDupliche(i, 9) = ds.Tables("VersioniDupliche").Rows(i).Item("Controllo").ToString
            Me.SVersioniDupliche(i, 10) = ds.Tables("VersioniDupliche").Rows(i).Item("Valido").ToString
        Next

        Return Me.SVersioniDupliche

    End Function

    Public Function SchermoRisoluzione() As String
        ' If reading the screen throws, the empty Catch leaves this variable Nothing, so the
        ' function returns Nothing rather than an error. The same applies to SchermoLarghezza and
        ' SchermoAltezza.
        Dim ris As String
        Try
            ' Size.ToString produces text like "{Width=1920, Height=1080}", not a bare number.
            ris = My.Computer.Screen.Bounds.Size.ToString
        Catch ex As Exception

        End Try
        Return ris
    End Function
    Public Function SchermoLarghezza() As String
        Dim largh As String
        Try
            largh = My.Computer.Screen.Bounds.Width.ToString
        Catch ex As Exception

        End Try
        Return largh
    End Function
    Public Function SchermoAltezza() As String
        Dim alt As String
        Try
            alt = My.Computer.Screen.Bounds.Height.ToString
        Catch ex As Exception

        End Try
        Return alt
    End Function

#End Region
End Class
