' Provides a COM-registered Windows Forms control for picking paying entities (List0) and,
' optionally, the recipients of a single entity (List1). Both lists are filled through table
' adapters into DataSet2, using the connection string in ParametriConnessione. Init must run
' first: it sets the layout for a job type and the sort modes, then loads the entities. Selections
' are kept as strings of fixed-width codes, three digits per entity and five per recipient. The
' flag AggiornaList stops the shared click logic from running while the code itself changes
' selections in bulk. SceltaEffettuata is raised after a selection changes.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

<ComClass(IoSelezione.ClassId, IoSelezione.InterfaceId, IoSelezione.EventsId)> _
   Partial Public Class IoSelezione
    Inherits UserControl
    Public Const ClassId As String = "9e341f79-bdba-462b-a67c-6219880824de"
    Public Const InterfaceId As String = "4c739654-8a46-44b2-90fe-e564140a12f4"
    Public Const EventsId As String = "1270e454-5b47-4a41-9e97-0e0c455f4865"
    Private m_CodErogante As Integer
    Private m_CodDipendente As Long
    Private m_CoNo As String
    Private m_Cofi As String
    ''' <summary>
    ''' Entity sort mode: 0 loads alphabetically and 1 numerically; any other value leaves the table
    ''' unfilled.
    ''' </summary>
    Private m_ModalitaErog As Integer = 1
    ''' <summary>
    ''' Recipient sort mode: 0 alphabetical, 1 numeric, 2 by tax code. CaricaPercipienti runs no
    ''' query for any other value, so the old rows stay.
    ''' </summary>
    Private m_ModalitaPerc As Integer = 1
    Private m_ConnString As String
    Private stTutti As Boolean
    ''' <summary>
    ''' Concatenated three-digit entity codes, for example "001012" for codes 1 and 12. An empty
    ''' string means no entity is selected.
    ''' </summary>
    Private ElencoEroganti As String = ""
    ''' <summary>
    ''' Concatenated five-digit recipient codes, for example "0004201234" for codes 42 and 1234.
    ''' </summary>
    Private ElencoPercipienti As String = ""
    ''' <summary>
    ''' While False, List_Click ignores selection-change events, so a bulk selection does not reload
    ''' recipients once per row.
    ''' </summary>
    Private AggiornaList As Boolean
    Private testoricerca As String
    Private m_Tipo As Integer
    Private m_SceltaPerc As Boolean
    Private m_OrdinPercAlf As Boolean
    Private m_OrdinErogAlf As Boolean
    Private m_IDUtente As Integer
    Private GlobERO As New System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Kept False while Init sets the archive-type radio buttons, so their CheckedChanged events do
    ''' not reload recipients before setup ends.
    ''' </summary>
    Private m_Carica As Boolean = False
    'Evento Click
    Public Event Click()
    'Evento DblClick
    Public Event DblClick()
    'Evento SceltaEffettuata
    Public Event SceltaEffettuata()

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ' Runs when the assembly is registered for COM, with the type being registered.
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> _
    <ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    ''' <summary>
    ''' Forwards the control's own Click and DoubleClick to the COM-visible events of the same
    ''' meaning.
    ''' </summary>
    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal value As String)
            m_ConnString = value
        End Set
    End Property

    Public Property ElencoErog() As String
        Set(ByVal value As String)
            ElencoEroganti = value
        End Set
        Get
            Return ElencoEroganti
        End Get
    End Property

    Public Property ElencoPerc() As String
        Set(ByVal value As String)
            ElencoPercipienti = value
        End Set
        Get
            Return ElencoPercipienti
        End Get
    End Property

    ''' <summary>
    ''' Reads 0 when the permanent-archive radio is checked and 1 otherwise. Values other than 0 or
    ''' 1 are ignored on set. Setting it raises the radios' CheckedChanged, which reloads recipients
    ''' once Init has finished.
    ''' </summary>
    Public Property TipoArch() As Integer
        Get
            If TipoArchPerm.Checked Then
                Return 0
            Else
                Return 1
            End If
        End Get
        Set(ByVal TipoArchSel As Integer)
            Select Case TipoArchSel
                Case 0
                    TipoArchPerm.Checked = True
                Case 1 : TipoArchElab.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Shadows the inherited Visible and Enabled so that they are exposed to COM clients; each just
    ''' passes through to the base control.
    ''' </summary>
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
    ''' Converts between the OLE color integers used by COM hosts and the .NET Color of the base
    ''' control.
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

    'Obscures the inherited BackgroundImage property.
    Public Overrides Property BackgroundImage As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)
            ' Any image passed in is discarded: a message is shown for a non-null value, and the
            ' base image is always cleared.
            If Not value Is Nothing Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing
        End Set
    End Property

    'Obscures the inherited Refresh(), for compatibility with VB6.
    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

   Public Sub New()
      InitializeComponent()
      ' Runs the creation logic at once, so the control is set up before the host shows it.
      OnCreateControl()
   End Sub

    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210, WM_LBUTTONDOWN As Integer = &H201
        Const WM_DESTROY As Integer = &H2

        Select Case m.Msg
            Case WM_SETFOCUS
                ' Focus messages from the host are turned into Enter events, which a COM host
                ' would not raise otherwise.
                Me.OnEnter(New EventArgs)
            Case WM_PARENTNOTIFY
                ' A mouse-down reported by a child raises Enter only if focus is not already
                ' inside the control, so Enter is not raised twice.
                If m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = 516 Then
                    If Not Me.ContainsFocus Then
                        Me.OnEnter(New EventArgs)
                    End If
                End If
            Case WM_DESTROY
                ' The control disposes itself when its window is destroyed, unless disposal is
                ' already done or running. The message is still passed on to the base WndProc
                ' below.
                If Not IsDisposed AndAlso Not Disposing Then
                    Dispose()
                End If
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child control added is hooked to ValidationHandler, so that focus leaving a child
        ' can fire the control's own Leave and validation events.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)
    End Sub
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        'fire Leave, Validate and Validated events
        If ContainsFocus Then
            ' Focus has only moved between children, so the control as a whole has not been left.
            Return
        End If
        OnLeave(e)
        If CausesValidation Then
            Dim args As New System.ComponentModel.CancelEventArgs
            OnValidating(args)
            ' A cancelled Validating puts focus back on the active child and skips Validated. When
            ' CausesValidation is False, only Leave is raised.
            If args.Cancel AndAlso Not ActiveControl Is Nothing Then
                ActiveControl.Focus()
            Else
                OnValidated(e)
            End If
        End If
    End Sub

    Private Sub CaricaEroganti(ByVal ErogSel As Integer)
        Me.Cursor = Cursors.WaitCursor
        ' The connection string is set again on every load, so a ParametriConnessione change made
        ' after Init applies to the next fill.
        G_AnaErogTableAdapter.Connection.ConnectionString = m_ConnString
        Select Case m_ModalitaErog
            Case 0 'Alfabetico
                ' The query is filtered by the user ID given to Init, which defaults to 0.
                G_AnaErogTableAdapter.FillByAlfabetico(Me.DataSet2.G_AnaErog, m_IDUtente)
            Case 1 'Numerico
                G_AnaErogTableAdapter.FillByNumerico(Me.DataSet2.G_AnaErog, m_IDUtente)
        End Select
        ' The old selection is cleared before the optional default is applied. Setting
        ' SelectedValue raises the list's change event, which runs List_Click(0) with AggiornaList
        ' True and loads that entity's recipients.
        ElencoEroganti = ""
        List0.SelectedIndex = -1
        AggiornaList = True
        ' An ErogSel of 0 or less leaves nothing selected.
        If ErogSel > 0 Then
            ' The value member CodErogante is a Short: the value is matched as one.
            List0.SelectedValue = CShort(ErogSel)
        End If
        lblQuantiE.Text = "Selezionati 0 di " & List0.Items.Count
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CaricaPercipienti()
        Me.Cursor = Cursors.WaitCursor
        Z_AnaDPTableAdapter.Connection.ConnectionString = m_ConnString
        ' One code is three characters, so a length over 3 means several entities, for example
        ' "005012". That case and the empty case both use FillVoid. Only a single code such as
        ' "005" reaches the else branch, where CInt gives 5.
        If ElencoEroganti.Length > 3 Then    'ATTENDERE LA SELEZIONE DI UN SOLO EROGANTE!
            Z_AnaDPTableAdapter.FillVoid(Me.DataSet2.Z_AnaDP)
        ElseIf ElencoEroganti = "" Then       'VIENE RICHIESTO x TUTTI I PERCIPIENTI!
            Z_AnaDPTableAdapter.FillVoid(Me.DataSet2.Z_AnaDP)
        Else                                  'RICHIESTO x UN SOLO EROGANTE
            m_CodErogante = CInt(ElencoEroganti)
            ' The query is picked from three choices: sort mode, processed versus permanent
            ' archive, and whether ceased recipients are hidden, shown alone or included. Hide is
            ' checked first, so it wins if both boxes are checked.
            Select Case m_ModalitaPerc
                Case 0 'Alfabetico
                    If TipoArchElab.Checked = True Then
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillAlfabeticoElabNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillAlfabeticoElabSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillAlfabeticoElab(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    Else
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillAlfabeticoNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillAlfabeticoSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillAlfabeticoOK(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    End If
                Case 1 'Numerico
                    If TipoArchElab.Checked = True Then
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillNumericoElabNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillNumericoElabSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillNumericoElab(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    Else
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillNumericoNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillNumericoSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillNumerico(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    End If
                Case 2 'Codice Fiscale
                    If TipoArchElab.Checked = True Then
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillCFElabNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillCFElabSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillCFElab(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    Else
                        If chkNascondiCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillCFNoCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        ElseIf chkSoloCessati.Checked = True Then
                            Z_AnaDPTableAdapter.FillCFSoloCessati(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        Else
                            Z_AnaDPTableAdapter.FillCF(Me.DataSet2.Z_AnaDP, m_CodErogante)
                        End If
                    End If
            End Select
        End If
        ' The list and the search combo lose their selection after every reload, and the counter
        ' restarts at 0 of the new row count.
        List1.SelectedIndex = -1
        txtPerc.SelectedIndex = -1
        ' Mono drops the selection with the old rows, raising no event: the codes go with it.
        ElencoPercipienti = ""
        lblQuantiP.Text = "Selezionati 0 di " & List1.Items.Count
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub IoSelezione_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Inizializza il Controllo Users per l'utilizzo
    ''' </summary>
    ''' <param name="Tipo">Valori: 0 = A100 | 1 = Cedolini | 2 = Allegati S | 3 = Allegati E | 4 = A050 | 5 = A200 | 6 = mensilizzazione</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal Tipo As Integer, ByVal ErogDefault As Integer, ByVal SceltaPerc As Boolean, _
                    Optional ByVal OrdinErogAlf As Boolean = False, Optional ByVal OrdinPercAlf As Boolean = False, Optional ByVal IDUtente As Integer = 0)
        ' Always True, so the ElseIf below is just the SceltaPerc = True case.
        Dim SoloPerm As Boolean = True
        m_Tipo = Tipo
        m_SceltaPerc = SceltaPerc
        m_OrdinErogAlf = OrdinErogAlf
        m_OrdinPercAlf = OrdinPercAlf
        m_IDUtente = IDUtente
        ' Archive-type changes made in the Select below must not trigger recipient loads; m_Carica
        ' is set back to True before the entity load.
        m_Carica = False
        ' Each job type sets whether the archive frame shows and which archive is checked. Type 5
        ' also hides the select-all entity button. Types outside 0 to 6 keep the current state.
        Select Case Tipo
            Case 0  'A100
                frTipoArchivi.Visible = True
                TipoArchElab.Checked = True
            Case 1, 6  'Cedolini e Mensilizzazione
                frTipoArchivi.Visible = False
                TipoArchPerm.Checked = True
            Case 2  'Allegati S
                frTipoArchivi.Visible = False
                TipoArchElab.Checked = True
            Case 3  'Allegati E
                frTipoArchivi.Visible = True
                TipoArchPerm.Checked = True
            Case 4  'A050
                frTipoArchivi.Visible = False
                TipoArchPerm.Checked = True
            Case 5  'A200
                frTipoArchivi.Visible = False
                TipoArchPerm.Checked = True
                btnTuttiE.Visible = False
        End Select

        ' Without recipient choice, every recipient control is hidden. m_SceltaPerc also stops the
        ' list handlers from loading recipients.
        If SceltaPerc = False Then
            lblTuttiPerc.Visible = False
            btnTuttiP.Visible = False
            btnNessunoP.Visible = False
            List1.Visible = False
            frOrdinPerc.Visible = False
            chkNascondiCessati.Visible = False
            chkSoloCessati.Visible = False
            lblQuantiP.Visible = False
            FrameSel.Visible = False
        ElseIf SceltaPerc = SoloPerm Then
            lblTuttiPerc.Visible = True
            btnTuttiP.Visible = True
            btnNessunoP.Visible = True
            List1.Visible = True
            frOrdinPerc.Visible = True
            chkNascondiCessati.Visible = True
            chkSoloCessati.Visible = True
            lblQuantiP.Visible = True
            FrameSel.Visible = True
        End If
        ' The sort field is set directly along with its radio. A False argument leaves the
        ' previous mode unchanged; it is not reset to its default.
        If m_OrdinErogAlf Then
            m_ModalitaErog = 0
            OrdiEAlf.Checked = True
        End If
        If m_OrdinPercAlf Then
            m_ModalitaPerc = 0
            OrdiPAlf.Checked = True
        End If
        m_Carica = True
        CaricaEroganti(ErogDefault)
    End Sub

    Private Sub btnTuttiE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTuttiE.Click
        Dim i As Integer
        ElencoEroganti = ""
        ' When recipients are shown, the recipient list is cleared with FillVoid and its controls
        ' are disabled, because recipients are only picked for a single entity.
        If List1.Visible = True Then
            Z_AnaDPTableAdapter.Connection.ConnectionString = m_ConnString
            Z_AnaDPTableAdapter.FillVoid(Me.DataSet2.Z_AnaDP)
            List1.Enabled = False
            btnTuttiP.Enabled = False
            btnTuttiE.Enabled = False
        End If
        ' With AggiornaList False, selecting every row does not run List_Click. The code string is
        ' built here instead, in row order.
        AggiornaList = False
        For i = 0 To List0.Items.Count - 1
            List0.SetSelected(i, True)
            ElencoEroganti &= Format(CType(CType(CType(List0.Items(i), System.Data.DataRowView).Row, DataSet2.G_AnaErogRow).CodErog, Integer), "000")
        Next
        AggiornaList = True
    End Sub

    Private Sub cmdTuttiP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTuttiP.Click
        ElencoPercipienti = ""
        ' With stTutti set, row 0 is selected alone and the code string stays empty. Otherwise
        ' every row is selected and all five-digit codes are joined.
        If stTutti Then
            AggiornaList = False
            List1.SetSelected(0, True)
            For i As Long = 1 To List1.Items.Count - 1
                List1.SetSelected(i, False)
            Next
            ElencoPercipienti = ""
            AggiornaList = True
        Else
            ' An empty list selects nothing, but SceltaEffettuata is still raised below.
            If List1.Items.Count > 0 Then
                AggiornaList = False
                For i As Long = 0 To List1.Items.Count - 1
                    List1.SetSelected(i, True)
                Next
                For Each x In List1.SelectedItems
                    ElencoPercipienti += Format(CType(CType(CType(x, System.Data.DataRowView).Row, DataSet2.Z_AnaDPRow).CodDip, Integer), "00000")
                Next
                AggiornaList = True
            End If
        End If
        RaiseEvent SceltaEffettuata()
    End Sub

    Private Sub btnNessunoE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessunoE.Click
        ' AggiornaList stays True here, so each deselection runs List_Click, which rebuilds the
        ' codes and reloads recipients as the count drops.
        If List0.Items.Count > 0 Then
            For i As Integer = 0 To List0.Items.Count - 1
                List0.SetSelected(i, False)
            Next
            ' Mono moves the position to row 0 at the last deselection, and List0 selects that row.
            List0.SetSelected(0, False)
        End If
    End Sub

    Private Sub btnNessunoP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessunoP.Click
        If List1.Items.Count > 0 Then
            For i As Integer = 0 To List1.Items.Count - 1
                List1.SetSelected(i, False)
            Next
            List1.SetSelected(0, False)
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for both lists: index 0 is the entity list and index 1 is the recipient list.
    ''' It does nothing while AggiornaList is False.
    ''' </summary>
    Private Sub List_Click(ByVal index As Integer)
        Dim scelta As Object
        Dim i As Integer = 0
        If AggiornaList Then
            Select Case index
                Case 0
                    ElencoEroganti = ""
                    For Each scelta In List0.SelectedItems
                        i += 1
                        ' After this loop, scelta holds the last selected row. When i is 1, that
                        ' row is the only selection and gives m_CodErogante.
                        ElencoEroganti &= Format(CType(CType(CType(scelta, System.Data.DataRowView).Row, DataSet2.G_AnaErogRow).CodErog, Integer), "000")
                    Next
                    testoricerca = ""
                    If i = 1 Then   'Un solo erogante selezionato
                        m_CodErogante = CType(CType(CType(scelta, System.Data.DataRowView).Row, DataSet2.G_AnaErogRow).CodErog, Integer)
                        'Carica i Percipienti
                        If m_SceltaPerc Then
                            CaricaPercipienti()
                        End If
                        ' Recipient controls are enabled only for exactly one entity. For zero or
                        ' several entities they are disabled, and CaricaPercipienti itself uses
                        ' FillVoid for those cases.
                        List1.Enabled = True
                        btnTuttiP.Enabled = True
                        btnTuttiE.Enabled = True
                    Else    'Nessuno o piu' eroganti selezionati
                        m_CodErogante = 0
                        ElencoPercipienti = ""
                        If m_SceltaPerc Then
                            CaricaPercipienti()
                        End If
                        List1.Enabled = False
                        btnTuttiP.Enabled = False
                        btnTuttiE.Enabled = False
                    End If
                    RaiseEvent SceltaEffettuata()
                Case 1
                    ElencoPercipienti = ""
                    ' With stTutti set, selecting row 0 deselects all other rows and leaves the
                    ' code string empty.
                    If stTutti And List1.SelectedIndex = 0 Then
                        If List1.GetSelected(0) Then
                            For i = 1 To List1.Items.Count - 1
                                List1.SetSelected(i, False)
                            Next
                            ElencoPercipienti = ""
                        End If
                    Else
                        For Each scelta In List1.SelectedItems
                            ElencoPercipienti &= Format(CType(CType(CType(scelta, System.Data.DataRowView).Row, DataSet2.Z_AnaDPRow).CodDip, Integer), "00000")
                        Next
                    End If
                    RaiseEvent SceltaEffettuata()
            End Select
            ' The counters are refreshed only when the change was handled, not during bulk
            ' updates.
            AggiornaQuanti()
        End If
    End Sub

    Private Sub List0_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List0.SelectedValueChanged
        List_Click(0)
    End Sub

    Private Sub List1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedValueChanged
        List_Click(1)
    End Sub

    Private Sub OrdiEAlf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdiEAlf.Click, OrdiECod.Click
        If OrdiEAlf.Checked Then
            m_ModalitaErog = 0      'Alfabetico
        ElseIf OrdiECod.Checked Then
            m_ModalitaErog = 1      'Numerico
        End If
        ' Changing the entity sort reloads with no default, which clears the entity selection and
        ' the code string.
        CaricaEroganti(0)
    End Sub

    Private Sub OrdiPAlf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdiPAlf.Click, OrdiPCod.Click, OrdiPCF.Click
        If OrdiPAlf.Checked Then
            m_ModalitaPerc = 0      'Alfabetico
        ElseIf OrdiPCod.Checked Then
            m_ModalitaPerc = 1      'Numerico
        ElseIf OrdiPCF.Checked Then
            m_ModalitaPerc = 2      'Codice Fiscale
        End If
        ' Recipients reload only when recipient choice is on, and only from the current entity
        ' string.
        If m_SceltaPerc Then CaricaPercipienti()
    End Sub

    Private Sub AggiornaQuanti()
        lblQuantiP.Text = "Selezionati " & List1.SelectedItems.Count & " di " & List1.Items.Count
        lblQuantiE.Text = "Selezionati " & List0.SelectedItems.Count & " di " & List0.Items.Count
    End Sub

    Private Sub chkNascondiCessati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNascondiCessati.CheckedChanged
        ' Checking either ceased-recipient box clears the other, and both handlers reload
        ' recipients. These handlers do not check m_SceltaPerc or m_Carica.
        chkSoloCessati.Checked = False
        CaricaPercipienti()
    End Sub

    Private Sub chkSoloCessati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoloCessati.CheckedChanged
        chkNascondiCessati.Checked = False
        CaricaPercipienti()
    End Sub

    Private Sub TipoArch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoArchPerm.CheckedChanged, TipoArchElab.CheckedChanged
        ' Guarded by m_Carica, so the radio changes made inside Init cause no recipient load.
        If m_Carica Then CaricaPercipienti()
    End Sub

    Private Sub txtErog_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtErog.SelectedValueChanged
        ' txtErog and List0 share GAnaErogBindingSource. Picking an entity here drops the earlier
        ' List0 selections. Mono moves the shared position before SelectedIndexChanged (List0 adds
        ' the row), moves the combo with a click in List0, and a cleared List0 moves the position to
        ' row 0 and selects it: the pick is taken first, only from the combo, and selected alone.
        If Not txtErog.Focused OrElse Not AggiornaList OrElse txtErog.SelectedIndex < 0 Then Return
        ' Because both controls share one binding source, the combo index is used as the List0 row
        ' index.
        Dim scelto As Integer = txtErog.SelectedIndex
        ' Selections are replaced with AggiornaList False, then List_Click(0) runs once for the
        ' single resulting selection.
        AggiornaList = False
        List0.SelectedItems.Clear()
        List0.SelectedItems.Clear()
        List0.SetSelected(scelto, True)
        AggiornaList = True
        List_Click(0)
    End Sub
    'Seleziona il percipiente desiderato
    Private Sub txtPerc_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc.SelectedValueChanged
        ' The combo index is used as a List1 row index. The row is added to the existing selection
        ' without clearing it, and the List1 change event then runs List_Click(1).
        If txtPerc.SelectedIndex >= 0 Then
            If List1.Items.Count > 0 Then
                List1.SetSelected(txtPerc.SelectedIndex, True)
            End If
        End If
    End Sub

End Class
