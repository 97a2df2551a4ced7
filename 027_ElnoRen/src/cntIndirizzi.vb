' A COM-visible WinForms user control that lists rows of the vw_AnaIndirizzi view in the grid DG1
' and reports which row was picked. The host sets ParametriConnessione, CodErogante and
' CodDipendente, then calls CaricaDati, which fills the typed dataset through its table adapter.
' Clicking a row copies that row's sixth cell into DataInizio, and a double-click also raises
' DoppioClick. The m_CambioRiga flag is shared between loading and the grid handlers, so clicks
' only read rows once a fill has finished. The interop region registers the control with COM,
' forwards clicks and turns window messages into focus and validation events for an ActiveX host.
Imports System.Runtime.InteropServices

<ComClass(cntIndirizzi.ClassId, cntIndirizzi.InterfaceId, cntIndirizzi.EventsId)> _
Public Class cntIndirizzi

    Public Event DoppioClick()

#Region "COM GUIDs"
    ' These GUIDs provide the COM identity for this class
    ' and its COM interfaces. If you change them, existing
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "68a2e6fb-3112-4c56-afc2-dfecf4447e85"
    Public Const InterfaceId As String = "0299caf3-cebb-4683-95c0-2bdb09dbef0c"
    Public Const EventsId As String = "546adc8e-c81a-4550-a540-441bdeabef27"
#End Region

#Region " Interop Form Designer "
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ' The ComRegisterFunction attribute makes COM registration of the assembly call this, and
        ' it hands the type on to ComRegistration.RegisterControl.
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction()> _
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ''' <summary>
    ''' Shadows hides the base Click so that COM clients see a parameterless event, which is raised
    ''' from the base Click handler below.
    ''' </summary>
    Public Shadows Event Click()

    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

#End Region
    Private m_CodErogante As Integer
    ''' <summary>
    ''' The field is a Long, but its only assignment is the Integer CodDipendente setter, so
    ''' narrowing it back to Integer in the getter cannot overflow.
    ''' </summary>
    Private m_CodDipendente As Long
    Private m_ConnString As String

    Private m_DataInizio As String
    ''' <summary>
    ''' It is False while Fill runs and becomes True only after a successful fill. If loading
    ''' throws, it stays False, and the grid click handlers then ignore rows until a later load
    ''' succeeds.
    ''' </summary>
    Private m_CambioRiga As Boolean

    Property DataInizio() As String
        Get
            Return m_DataInizio
        End Get
        Set(ByVal value As String)
            m_DataInizio = value
        End Set
    End Property

    Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal value As Integer)
            m_CodErogante = value
        End Set
    End Property

    Property CodDipendente() As Integer
        Get
            Return m_CodDipendente
        End Get
        Set(ByVal value As Integer)
            m_CodDipendente = value
        End Set
    End Property
    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property
    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' COM hosts pass colours as OLE colour integers, so each access converts between that form and
    ''' ForeColor.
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
    ''' The getter always returns Nothing. Any image passed in only triggers a message, and the base
    ''' image is cleared either way.
    ''' </summary>
    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            If value IsNot Nothing Then
                MsgBox( _
                    "Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", _
                    MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
 Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub


    Sub New()
        InitializeComponent()
        ' OnCreateControl is called directly from the constructor rather than waiting for the
        ' usual handle creation.
        OnCreateControl()
    End Sub

    <System.Security.Permissions.SecurityPermission( _
       System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
Protected Overrides Sub WndProc(ByRef m As Message)

        ' A WM_SETFOCUS from the host raises Enter. The message still reaches the base WndProc at
        ' the end.
        If m.Msg = &H7 Then 'WM_SETFOCUS
            OnEnter(New EventArgs)
        ElseIf m.Msg = &H210 Then 'WM_PARENTNOTIFY
            ' Mouse-downs on child controls reach this control as WM_PARENTNOTIFY. Enter is raised
            ' only if focus is not already inside, so moving between children does not repeat it.
            If m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204 Then 'WM_LBUTTONDOWN or WM_RBUTTONDOWN
                If Not Me.ContainsFocus Then
                    OnEnter(New EventArgs)
                End If
            End If
        ElseIf m.Msg = &H2 Then 'WM_DESTROY
            ' When the host destroys the window, the control disposes itself unless disposal is
            ' already done or in progress.
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Dispose()
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, _
            ByVal e As ControlEventArgs) Handles Me.ControlAdded
        ' Each added child is wired so that its events call ValidationHandler, which is how Leave
        ' and validation reach the host.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' This acts only once focus has left the whole control. If Validating is cancelled and a
        ' child was active, focus returns to that child instead of raising Validated.
        If Me.ContainsFocus Then Return
        OnLeave(e)
        If Me.CausesValidation Then
            Dim cea As System.ComponentModel.CancelEventArgs = New System.ComponentModel.CancelEventArgs
            OnValidating(cea)
            If cea.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    Public Sub CaricaDati()
        Try
            Me.Cursor = Cursors.WaitCursor
            m_CambioRiga = False
            ' The connection string must be assigned before Fill. The two codes are passed as the
            ' query's parameters.
            Vw_AnaIndirizziTableAdapter.Connection.ConnectionString = m_ConnString
            Vw_AnaIndirizziTableAdapter.Fill(DataSetIndirizzi.vw_AnaIndirizzi, m_CodErogante, m_CodDipendente)
            m_CambioRiga = True
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Errors are shown to the user and not rethrown. The cursor is reset on both paths.
            MsgBox(ex.Message & " - in CaricaDati of cntIndirizzi", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub DG1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG1.Click
        Try
            If m_CambioRiga Then
                ' This reads the sixth column of the first selected row. With no row selected the
                ' indexer throws, and the catch sets DataInizio to an empty string.
                m_DataInizio = DG1.SelectedRows(0).Cells(5).Value
            End If
        Catch ex As Exception
            m_DataInizio = ""
        End Try
    End Sub

    Private Sub DG1_DefaultValuesNeeded(ByVal sender As Object, _
                  ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DG1.DefaultValuesNeeded
        With e.Row
            ' A new grid row is prefilled with the current codes, so the user does not have to
            ' type them.
            .Cells("RCodErogante").Value = m_CodErogante
            .Cells("RCodDipendente").Value = m_CodDipendente
        End With

    End Sub

    Private Sub DG1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DG1.DoubleClick
        Try
            If m_CambioRiga Then
                ' DataInizio is set before DoppioClick is raised, so handlers can read the chosen
                ' value right away.
                m_DataInizio = DG1.SelectedRows(0).Cells(5).Value
                RaiseEvent DoppioClick()
            End If
        Catch ex As Exception
            m_DataInizio = ""
        End Try
    End Sub

End Class
