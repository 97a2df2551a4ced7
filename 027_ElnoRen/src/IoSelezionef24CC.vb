' Hosts a COM-visible WinForms user control that lets a host program pick cost centres and read
' back the chosen IDs as one comma-separated string. The host calls Init with a provider code and
' a connection string, which fills the list through the table adapter in the current sort mode.
' The select-all, invert and list-selection handlers all rewrite the shared ElencoCC string, and
' the AggiornaList flag decides whether the selection-change handler rebuilds it. The load button
' finalises the string and raises TastoPremuto so the host can read ElencoCentriCosto,
' SceltaCentriCosto and SceltaSpezzatura.
Imports System.Runtime.InteropServices
Imports System.ComponentModel

<ComClass(IoSelezionef24CC.ClassId, IoSelezionef24CC.InterfaceId, IoSelezionef24CC.EventsId)> _
Public Class IoSelezionef24CC

    ''' <summary>
    ''' Selects the fill query in CaricaCentriCosto: 0 calls FillAlfabetico and 1 calls
    ''' FillNumerico. Any other value fills nothing. It starts at 1, so the first load uses
    ''' FillNumerico.
    ''' </summary>
    Private m_ModalitaCC As Integer = 1 '0=Alfabetico
    Private m_ConnString As String
    ''' <summary>
    ''' Comma-separated IDCent values with no trailing comma, for example "3,7,9". It is empty when
    ''' nothing is chosen.
    ''' </summary>
    Private ElencoCC As String = ""
    ''' <summary>
    ''' When True, List0_SelectedValueChanged rebuilds ElencoCC from the selected items. Bulk loops
    ''' set it False so that each SetSelected call does not rebuild the string, then set it back to
    ''' True.
    ''' </summary>
    Private AggiornaList As Boolean ' modificato perchè la selezione è su index currency e i setselected sull'index active
    ' con dati visualizzati da grid con currency a 0 capitava di non prenotare l'index01=0 con CC01 a table data

    Private m_CodErogante As Integer
    Private m_Tipo As Integer ' 1 = F24 -- Aggiungerò altre forme anche misto

    ' Utilizzato per la gestione delle scelte sepzzate
    Private m_SceltaPerc As Boolean

    Private Structure T_CentriCosto
        Dim IDCent As Integer
        Dim DescrCent As String
    End Structure

    Public Event TastoPremuto(ByVal index As Integer)


    'Register and Unregister methods for the COM Interop Registration. 
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    'Re-raise UserControl events for COM 
    Public Event Click()
    Public Event DblClick()

    Public Const ClassId As String = "5f4f63b4-ce76-47fc-b5e7-cc5c25faaf8e"
    Public Const InterfaceId As String = "41f9a33a-fb6a-4617-96fb-18ff593370cb"
    Public Const EventsId As String = "72306189-8156-4728-9c01-4fd69271802e"


    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub
    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public ReadOnly Property SceltaCentriCosto() As Integer
        Get
            ' If neither button is checked, no branch assigns a value and the property returns the
            ' Integer default, 0.
            If RadioButton1.Checked = True Then
                SceltaCentriCosto = 0
            ElseIf RadioButton2.Checked = True Then
                SceltaCentriCosto = 1
            End If
        End Get
    End Property

    Public ReadOnly Property SceltaSpezzatura() As Integer
        Get
            ' Returns 0 only when RadioButton3 is checked. Every other state gives 1.
            If RadioButton3.Checked = True Then
                SceltaSpezzatura = 0
            Else
                SceltaSpezzatura = 1
            End If
        End Get
    End Property

    Public ReadOnly Property NonEliminareDatiEsistenti() As Boolean
        Get
            NonEliminareDatiEsistenti = chkNonEliminare.Checked
        End Get
    End Property

    Public Property ElencoCentriCosto() As String
        Get
            ElencoCentriCosto = ElencoCC
        End Get
        Set(ByVal Value As String)
            ElencoCC = Value
        End Set
    End Property

#Region "Proprieta"
    Public Overloads Property Visible() As Boolean
        Get
            'Return the value of the inherited Visible property. 
            Visible = MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            'Set the value of the inherited Visible property. 
            MyBase.Visible() = Value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            'Return the value of the inherited Enabled property. 
            Enabled = MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            'Set the value of the inherited Enabled property. 
            MyBase.Enabled() = Value
        End Set
    End Property

    Public Overloads Property ForegroundColor() As Integer
        Get
            ' The host exchanges colours as OLE colour integers, which are converted to and from
            ' System.Drawing colours on each get and set.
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

    Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            ' The getter always returns Nothing. The setter always clears the base image, and it
            ' shows the message only when a non-null image is passed.
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
            If Not Value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    Public Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

#End Region

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        OnCreateControl()

    End Sub


    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.LinkDemand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Fires the OnEnter message from ActiveX container.
        If m.Msg = &H7 Then
            ' The control raises OnEnter itself and then still passes the message to the base
            ' handler.
            Me.OnEnter(New System.EventArgs)
            MyBase.WndProc(m)
            Exit Sub
        End If

        'Fires the OnEnter message on a mouse click from ActiveX container.
        If m.Msg = &H210 AndAlso _
            (m.WParam.ToInt32 = &H201 OrElse m.WParam.ToInt32 = &H204) Then
            ' If focus is already inside the control, a click only passes through, so OnEnter is
            ' not raised a second time.
            If Me.ContainsFocus Then
                MyBase.WndProc(m)
                Exit Sub
            End If
            Me.OnEnter(New System.EventArgs)
            MyBase.WndProc(m)
            Exit Sub
        End If

        'Handles the destruction of the ActiveX Control
        If m.Msg = &H2 AndAlso Not IsDisposed AndAlso Not Disposing Then
            'Destroys the control.
            Me.Dispose()
        End If

        MyBase.WndProc(m)

    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child control added to this control gets ValidationHandler, so leaving any child
        ' can trigger the control's own leave and validation events.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Moving between child controls keeps ContainsFocus true, so the control's Leave and
        ' Validating events fire only when focus leaves the whole control.
        If Me.ContainsFocus Then Exit Sub
        'Fires the OnLeave.
        Me.OnLeave(e)
        If Me.CausesValidation = True Then
            Dim cnclEvent As New System.ComponentModel.CancelEventArgs
            'Fires the Validating Event.
            Me.OnValidating(cnclEvent)
            ' A cancelled validation sends focus back to the active child, and in that case
            ' Validated is not raised.
            If cnclEvent.Cancel = True AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                'Fires the Validated Event.
                Me.OnValidated(e)
            End If
        End If
    End Sub

    Private Sub CaricaCentriCosto()
        Me.Cursor = Cursors.WaitCursor

        Try

            ' Reads the connection string and provider code stored by Init, so Init must run
            ' before this method and before any sort-order click.
            Z_TabCentriCostoTableAdapter.Connection.ConnectionString = m_ConnString
            Select Case m_ModalitaCC
                Case 0
                    Z_TabCentriCostoTableAdapter.FillAlfabetico(DataSet2.Z_TabCentriCosto, m_CodErogante)
                Case 1
                    Z_TabCentriCostoTableAdapter.FillNumerico(DataSet2.Z_TabCentriCosto, m_CodErogante)
            End Select

            ' These resets sit inside the Try block. If a fill throws, ElencoCC and AggiornaList
            ' keep their old values, and the cursor is still restored because the Catch block
            ' swallows the error.
            ElencoCC = ""
            List0.SelectedIndex = -1
            AggiornaList = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub IoSelezione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub Init(ByVal CodErogante As Integer, ByVal ConnectionString As String)

        ' Both values are kept so that a later sort-order change can reload the list with the same
        ' filter.
        m_CodErogante = CodErogante
        m_ConnString = ConnectionString

        CaricaCentriCosto()

    End Sub

    Private Sub btnTuttiE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTuttiE.Click
        Dim i As Integer
        ElencoCC = ""
        AggiornaList = False
        ' Builds the string while selecting each item. For items with IDCent 3, 7 and 9 it gives
        ' "3,7,9", and an empty list leaves it empty.
        For i = 0 To List0.Items.Count - 1 'Aggiornato per recupeero dati grid
            List0.SetSelected(i, True)
            If ElencoCC <> "" Then ElencoCC = ElencoCC & ","
            ElencoCC = ElencoCC & CType(CType(List0.Items.Item(i), DataRowView).Row, DataSet2.Z_TabCentriCostoRow).IDCent
        Next
        AggiornaList = True
    End Sub

    Private Sub btnNessunoE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessunoE.Click
        Dim i As Integer
        If List0.Items.Count > 0 Then
            For i = 0 To List0.Items.Count - 1
                ' AggiornaList stays True here, so each deselection goes through
                ' List0_SelectedValueChanged, which leaves ElencoCC empty once every item is
                ' cleared.
                List0.SetSelected(i, False)
            Next
        End If
    End Sub

    Private Sub List0_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List0.SelectedValueChanged
        Dim selCC As Object
        If AggiornaList Then
            ElencoCC = ""
            ' The string is rebuilt from scratch, in list order, from whatever is currently
            ' selected.
            For Each selCC In List0.SelectedItems
                If ElencoCC <> "" Then ElencoCC = ElencoCC & ","
                ElencoCC = ElencoCC & CType(CType(selCC, DataRowView).Row, DataSet2.Z_TabCentriCostoRow).IDCent
            Next
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both sort buttons. Each click reloads the list, which also clears the
    ''' current selection and ElencoCC.
    ''' </summary>
    Private Sub OrdiEAlf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdiEAlf.Click, OrdiECod.Click
        If OrdiEAlf.Checked = True Then
            m_ModalitaCC = 0
        ElseIf OrdiECod.Checked = True Then
            m_ModalitaCC = 1
        End If
        CaricaCentriCosto()
    End Sub

    Private Sub btnInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvertiSelezione.Click
        Dim i As Integer
        Dim isS As Boolean
        ElencoCC = ""
        AggiornaList = False
        For i = 0 To List0.Items.Count - 1
            isS = List0.GetSelected(i)
            ' Only items that become selected are added to the string. For IDs 3, 7 and 9 with
            ' only 7 selected, the result is "3,9".
            If Not isS Then
                List0.SetSelected(i, True)
                If ElencoCC <> "" Then ElencoCC = ElencoCC & ","
                ElencoCC = ElencoCC & CType(CType(List0.Items.Item(i), DataRowView).Row, DataSet2.Z_TabCentriCostoRow).IDCent
            Else
                List0.SetSelected(i, False)
            End If
        Next
        AggiornaList = True
    End Sub

    Private Sub btnCaricaDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaricaDati.Click
        CaricaDati()
        ' Raised after CaricaDati, so a host that handles TastoPremuto reads the finished
        ' ElencoCentriCosto.
        RaiseEvent TastoPremuto(0)
    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        ' The cost-centre frame is visible only when RadioButton2 is checked, and it hides again
        ' when RadioButton1 is chosen.
        FrameCentridiCosto.Visible = RadioButton2.Checked
    End Sub

    Public Sub CaricaDati()
        Dim selCC As Object
        ' With RadioButton1 checked, every listed centre is included regardless of the selection.
        If RadioButton1.Checked Then
            ElencoCC = ""
            For Each selCC In List0.Items
                If ElencoCC <> "" Then ElencoCC = ElencoCC & ","
                ElencoCC = ElencoCC & CType(CType(selCC, DataRowView).Row, DataSet2.Z_TabCentriCostoRow).IDCent
            Next
        Else
            ' If every item is selected, the choice switches to RadioButton1, which hides the
            ' frame through RadioButton_CheckedChanged. ElencoCC already holds the full list from
            ' the selection handlers, so it is not rebuilt here.
            If List0.Items.Count = List0.SelectedItems.Count Then
                RadioButton1.Checked = True
            End If
        End If

    End Sub
End Class
