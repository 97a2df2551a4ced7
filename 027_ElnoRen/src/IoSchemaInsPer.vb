' Implements a COM-exposed Windows Forms user control that lets a host pick a schema from the
' txtSchema combo box, which is filled by a table adapter for the current erogante code. Setting
' CodErogante triggers CaricaDati, which applies the stored connection string on every load, so
' ParametriConnessione has to be set first. A selection change or loss of focus copies the combo's
' value and text into fields and raises SceltaEffettuata. The field m_modalita is shared by the
' toggle button and CaricaDati and switches between alphabetical and numeric loading. WndProc and
' the validation handlers raise Enter, Leave and validation events themselves from window messages
' and child-control events.
Imports System.Drawing, System.Runtime.InteropServices
Imports Microsoft.InteropFormTools
Imports System.Data, System.Data.SqlClient
<ComClass(IoSchemaInsPer.ClassId, IoSchemaInsPer.InterfaceId, IoSchemaInsPer.EventsId)> _
Public Class IoSchemaInsPer
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Erogante code passed as the filter to both fill queries in CaricaDati; it changes only
    ''' through the CodErogante setter.
    ''' </summary>
    Private m_CodErogante As Integer
    ''' <summary>
    ''' Snapshot of the combo's selected value, refreshed only by the txtSchema handler, not by the
    ''' CodSchema setter.
    ''' </summary>
    Private m_CodSchema As Integer
    Private m_DescrSchema As String

    ''' <summary>
    ''' A value of 0 means alphabetical fill with caption "A", and 1 means numeric fill with caption
    ''' "C"; any other value makes CaricaDati load nothing and the toggle leave it unchanged.
    ''' </summary>
    Private m_modalita As Integer
    ''' <summary>
    ''' Copied onto the adapter's connection at the start of each CaricaDati call.
    ''' </summary>
    Private m_ConnString As String

#Region "COMRegistration"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.OnCreateControl()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Const ClassId As String = "3486e3a2-99e0-409c-aabf-101e9afbaef4"
    Public Const InterfaceId As String = "23074296-cd62-4e6c-b72c-e05818059972"
    Public Const EventsId As String = "044c7475-4119-4924-aef4-043136efe007"

#End Region

#Region "Autodafe COM Interop 1.2"

    ' Le funzioni Register() e Unregister() permettono a regasm.exe di registrare il controllo COM.

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Runtime.InteropServices.ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Runtime.InteropServices.ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ' Passa gli eventi all'interfaccia COM
    Public Event Click()
    Public Event DblClick()
    ''' <summary>
    ''' Raised after a user selection, and by AggiungiNuovo, EliminaSchema and Salva once the list
    ''' is reloaded; the host can then read CodSchema and DescrSchema.
    ''' </summary>
    Public Event SceltaEffettuata()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    ''' <summary>
    ''' Handles both selection change and loss of focus, so a single pick followed by tabbing away
    ''' raises SceltaEffettuata twice.
    ''' </summary>
    Private Sub txtSchema_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSchema.LostFocus, txtSchema.SelectedIndexChanged
        m_CodSchema = txtSchema.SelectedValue
        m_DescrSchema = txtSchema.Text
        RaiseEvent SceltaEffettuata()

    End Sub


    ' Espone le proprietà di base

    Public Overloads Property CodErogante() As Integer
        Get
            Return m_CodErogante
        End Get
        Set(ByVal Value As Integer)
            m_CodErogante = Value
            ' Reloading here makes the list follow the new code immediately, using whatever
            ' connection string is already stored.
            CaricaDati()
        End Set
    End Property

    Public Overloads Property CodSchema() As Integer
        Get
            Return m_CodSchema
        End Get
        Set(ByVal Value As Integer)
            ' Only moves the combo's selection; m_CodSchema follows through SelectedIndexChanged,
            ' so a value absent from the list leaves the getter's result unchanged.
            txtSchema.SelectedValue = Value
        End Set
    End Property

    Public Overloads Property DescrSchema() As String
        Get
            Return m_DescrSchema
        End Get
        Set(ByVal Value As String)
            txtSchema.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stored; takes effect at the next CaricaDati.
    ''' </summary>
    Public Overloads Property ParametriConnessione() As String

        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property

    ''' <summary>
    ''' Redeclared on this class and forwarding to the base property, so the member belongs to the
    ''' ComClass type itself.
    ''' </summary>
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property

    Shadows Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' COM hosts pass OLE colours as Integer; the helper converts them to and from
    ''' System.Drawing.Color.
    ''' </summary>
    Public Overloads Property ForegroundColor() As Integer
        Get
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
    ''' The getter always returns Nothing and the setter always clears the base image, showing a
    ''' message only when a non-null image is passed.
    ''' </summary>
    Public Overloads Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Value IsNot Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing

        End Set
    End Property

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

#Region "Intercettazione messaggi e gestione del focus"

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        ' Focus that arrives as a raw message raises Enter directly.
        If m.Msg = WM_SETFOCUS Then

            Me.OnEnter(New System.EventArgs)

        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32() = WM_LBUTTONDOWN OrElse m.WParam.ToInt32() = WM_RBUTTONDOWN) Then

            ' A mouse click on a child control raises Enter only when focus was outside this
            ' control, avoiding a second Enter on clicks inside it.
            If Not Me.ContainsFocus Then

                Me.OnEnter(New System.EventArgs)

            End If

        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then

            ' The IsDisposed and Disposing checks prevent calling Dispose again while disposal is
            ' under way.
            Me.Dispose()

        End If

        ' Every message, including the ones handled above, still reaches the base window
        ' procedure.
        MyBase.WndProc(m)

    End Sub

#End Region

#Region "Disegno & Ridimensionamento"

    ' Workaround Bug validazione
    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded

        ' Each child added gets ValidationHandler wired, so child focus events drive this
        ' control's Leave and validation sequence.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)

    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When focus only moves between children it is not a leave, so nothing is raised.
        If Me.ContainsFocus Then Exit Sub
        Me.OnLeave(e)

        If Me.CausesValidation Then

            Dim args As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(args)

            ' A cancelled validation puts focus back on the active child; Validated is raised only
            ' when validation was not cancelled.
            If args.Cancel AndAlso Me.ActiveControl IsNot Nothing Then

                Me.ActiveControl.Focus()

            Else

                Me.OnValidated(e)

            End If

        End If

    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus

        ActiveXControlHelpers.HandleFocus(Me)

    End Sub

#End Region

#Region "Eventi pubblici del valore dell'interfaccia"
    Public Sub AggiungiNuovo(Optional ByVal Cod As Integer = 0)
        ' The loop reloads and reselects Cod until the combo reports Cod or more than 5000 ms of
        ' total loop time pass; for a Cod missing from the list, it spins about five seconds and
        ' exits with whatever is selected.
        Dim stopWatch As System.Diagnostics.Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        Dim tempo As Single
        Dim t As Long
        Do
            CaricaDati()
            txtSchema.SelectedValue = Cod
            stopWatch.Stop()
            t = stopWatch.ElapsedMilliseconds
            ' Elapsed milliseconds go through a string into Single; for example, 5001 exceeds 5000
            ' and ends the loop.
            tempo = CType(t.ToString, Single)
            If tempo > 5000 Then Exit Do
            stopWatch.Start()
        Loop While txtSchema.SelectedValue <> Cod
        RaiseEvent SceltaEffettuata()
    End Sub

    Public Sub EliminaSchema()
        ' Reloading drops any row deleted in the database from the list before the host is
        ' notified.
        CaricaDati()
        RaiseEvent SceltaEffettuata()
    End Sub

#End Region

#Region "Eventi interni del valore dell'interfaccia"
    Private Sub cmdAlfCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlfCod.Click
        ' Flips between the two sort modes; CaricaDati then updates the button caption to match.
        Select Case m_modalita
            Case 0
                m_modalita = 1
            Case 1
                m_modalita = 0
        End Select
        CaricaDati()
        txtSchema.Focus()
    End Sub

    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor
        ' Reapplied on every load so a changed ParametriConnessione is used without recreating the
        ' adapter.
        Z_CampiPerSchemiTableAdapter.Connection.ConnectionString = m_ConnString
        Select Case m_modalita
            Case 0
                cmdAlfCod.Text = "A"
                Z_CampiPerSchemiTableAdapter.FillAlfabetico(Me.DataSet2.Z_CampiPerSchemi, m_CodErogante)
            Case 1
                cmdAlfCod.Text = "C"
                Z_CampiPerSchemiTableAdapter.FillNumerico(Me.DataSet2.Z_CampiPerSchemi, m_CodErogante)
        End Select
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Metodi pubblici aggiunti del valore dell'interfaccia"

    Sub Salva(Optional ByVal Cod As Integer = 0)
        Me.Cursor = Cursors.WaitCursor
        ' EndEdit commits the binding source's pending edit into the table so that Update writes
        ' it to the database.
        Me.ZCampiPerSchemiBindingSource.EndEdit()
        Me.Z_CampiPerSchemiTableAdapter.Update(Me.DataSet2.Z_CampiPerSchemi)
        Dim stopWatch As System.Diagnostics.Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        Dim tempo As Single
        Dim t As Long
        Do
            ' Same reload-and-reselect loop as AggiungiNuovo, bounded by the same 5000 ms limit.
            CaricaDati()
            txtSchema.SelectedValue = Cod
            stopWatch.Stop()
            t = stopWatch.ElapsedMilliseconds
            tempo = CType(t.ToString, Single)
            If tempo > 5000 Then Exit Do
            stopWatch.Start()
        Loop While txtSchema.SelectedValue <> Cod
        RaiseEvent SceltaEffettuata()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Eventi Standard"
    Private Sub IoSelPerc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each load starts in alphabetical mode, whatever mode was used before.
        m_modalita = 0
        txtSchema.BackColor = Utilita.txtBackColor1
        txtDescrizione.BackColor = Utilita.txtBackColor3
    End Sub

#End Region


End Class
