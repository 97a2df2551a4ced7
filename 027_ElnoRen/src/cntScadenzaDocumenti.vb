Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

Partial Public Class cntScadenzaDocumenti
    Inherits UserControl

    Dim m_ConnString As String
    Dim m_ConnStringGEN As String

    Dim m_CodErogante As Integer
    Dim m_TipoStampa As Integer
    Dim m_Rifiuto As String

    Public Event TastoPremuto(ByVal Tasto As Integer)
    Private Enum E_Colonne
        CodErogante = 0
        CognomeNome = 1
        CodFisc = 2
        TipoDocumento = 3
        NumeroDocumento = 4
        DataRilascio = 5
        DataScadenza = 6
    End Enum

    ''' <summary>
    ''' These must equal the GUIDs in the ComClass attribute. Changing them breaks existing COM
    ''' registrations of the control.
    ''' </summary>
    Public Const ClassId As String = "ea1413c1-19d9-41c9-a80b-2287f5c31c9c"
    Public Const InterfaceId As String = "ac671b45-ab0c-40cd-a687-8ad13d606474"
    Public Const EventsId As String = "762a9d43-2a6e-4377-ada8-adce0f595057"

    Public Event Click()
    Public Event DblClick()

    <ComRegisterFunction()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <ComUnregisterFunction()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

    Private Sub InteropUserControl_Click(ByVal sender As Object, _
        ByVal e As EventArgs) Handles MyBase.Click

        RaiseEvent Click()

    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, _
        ByVal e As EventArgs) Handles MyBase.DoubleClick

        RaiseEvent DblClick()

    End Sub

    ' Properies.

    Public Property ParametriConnessione() As String
        Get
            Return m_ConnString
        End Get
        Set(ByVal Value As String)
            m_ConnString = Value
        End Set
    End Property
    Public Property ParametriConnessioneGEN() As String
        Get
            Return m_ConnStringGEN
        End Get
        Set(ByVal Value As String)
            m_ConnStringGEN = Value
        End Set
    End Property

    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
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
            ' COM hosts pass OLE colour integers, not .NET Color values.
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

    ' BackgroundImage isn't easily supported in an environment such as VB6 that doesn't support the .NET Image type.
    ' The getter always returns Nothing and the setter only clears the base image.

    Public Overloads Overrides Property BackgroundImage() As System.Drawing.Image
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

    Public Property TipoStampa() As Integer
        Get
            Return m_TipoStampa
        End Get
        Set(ByVal Value As Integer)
            m_TipoStampa = Value
        End Set
    End Property

    'Overloads the base function for completeness.

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub


    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ActiveXControlHelpers.HandleFocus(Me)
    End Sub

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        OnCreateControl()

    End Sub

    <SecurityPermission(SecurityAction.LinkDemand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        'This method is added to workaround MDI ActiveX focus bugs where the container does not call the appropriate Windows messages.

        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        If m.Msg = WM_SETFOCUS Then
            OnEnter(New EventArgs())
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            If Not Me.ContainsFocus() Then
                OnEnter(New EventArgs())
            End If
        ElseIf (m.Msg = WM_DESTROY) Then
            ' The host may destroy the window without disposing the control, so it is disposed
            ' here once.
            If Not IsDisposed AndAlso Not Disposing Then
                Dispose()
            End If
        End If

        MyBase.WndProc(m)

    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded

        ActiveXControlHelpers.WireUpHandlers(e.Control, New EventHandler(AddressOf ValidationHandler))

    End Sub

    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' This runs only when focus has left the whole control, not when it moves between the grid
        ' and the toolbar.
        If Me.ContainsFocus() Then Return

        Me.OnLeave(e)
        If Me.CausesValidation Then
            Dim args As New CancelEventArgs()
            Me.OnValidating(args)
            ' Cancelled validation returns focus to the inner control that was active.
            If args.Cancel AndAlso Not Me.ActiveControl Is Nothing Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub

    '----------------------------------------------------------------------
    'CARICA DATI
    '----------------------------------------------------------------------
    ' Carica i documenti dell'erogante indicato
    ' Argomenti:
    '     a) CodErogante
    '     b) Tipo
    '
    Public Sub CaricaDati(ByVal CodErogante As Integer, Optional ByVal Tipo As Integer = 0)

        ' Tipo di dati
        ' Tutti (0), Scaduti (1), Non scaduti (2)

        ' Mono's grid, bound while an empty list fills, adds its new row to the list and shows no other: filled unbound.
        Me.DataGridView1.DataSource = Nothing
        Try
            ' TipoStampa is overwritten by every load, so it always reports the filter currently
            ' shown.
            Me.m_TipoStampa = Tipo
            Me.m_CodErogante = CodErogante
            ' Mono's grid raises no DefaultValuesNeeded: new rows take the employer's code here, and are committed as
            ' they are added (see UserAddedRow)
            Me.DataSet2.G_AnaErogDocumenti.CodEroganteColumn.DefaultValue = CodErogante
            Me.DataSet2.EnforceConstraints = False
            ' Carica tabella di appoggio elenco tipi documento,
            Me.T_TipiDocumentoTableAdapter.Connection.ConnectionString = Me.m_ConnStringGEN
            ' The type list is filled before the work list so the combo column can map each
            ' DocTipo to its IDTipo entry. It reads from the GEN connection, a separate string
            ' from the document rows.
            Me.T_TipiDocumentoTableAdapter.Fill(Me.DataSet2.T_TipiDocumento)

            ' Carica elenco di lavoro
            Me.G_AnaErogDocumentiTableAdapter.Connection.ConnectionString = Me.m_ConnString
            Select Case Tipo
                Case 0 ' Tutti
                    ' ClearBeforeFill is set in the designer, so each fill replaces the rows
                    ' instead of appending them.
                    Me.G_AnaErogDocumentiTableAdapter.FillByCodErogante(Me.DataSet2.G_AnaErogDocumenti, Me.m_CodErogante)
                Case 1 ' Documenti scaduti
                    Me.G_AnaErogDocumentiTableAdapter.FillByCodEroganteScaduti(Me.DataSet2.G_AnaErogDocumenti, Me.m_CodErogante)
                Case 2 ' Documenti non scaduti
                    Me.G_AnaErogDocumentiTableAdapter.FillByCodEroganteNonScaduti(Me.DataSet2.G_AnaErogDocumenti, Me.m_CodErogante)
                ' Any other Tipo runs no fill, so the rows from the previous load stay on screen.
                Case Else
                    ' Non fa nulla
            End Select

        Catch ex As Exception
            ' Errors are only shown, never rethrown, so the caller cannot tell a failed load from
            ' an empty one.
            MsgBox(ex.Message & " in CaricaDati", MsgBoxStyle.Exclamation)
        End Try
        Me.DataGridView1.DataSource = Me.GAnaErogDocumentiBindingSource
    End Sub

    '----------------------------------------------------------------------
    'SALVA DATI
    '----------------------------------------------------------------------
    ' Salva i documenti modificati
    '
    Public Sub SalvaDati()
        Try
            ' Commit modifica datagridview e datasource
            Me.DataGridView1.EndEdit()
            Me.GAnaErogDocumentiBindingSource.EndEdit()
            ' a new row left empty is dropped, as the grid does on .NET; one without its required values (the expiry date,
            ' ...) is not saved
            For Each riga As DataRow In Me.DataSet2.G_AnaErogDocumenti.Select("CognomeNome IS NULL AND Cofi IS NULL AND DocTipo IS NULL AND DocNumero IS NULL AND DocRilascio IS NULL AND DocScadenza IS NULL")
                Me.DataGridView1.CurrentCell = Nothing
                riga.Delete()
            Next
            Me.DataSet2.EnforceConstraints = True
            Me.DataSet2.EnforceConstraints = False

            ' Salva modifiche
            Me.G_AnaErogDocumentiTableAdapter.Update(Me.DataSet2.G_AnaErogDocumenti)
        Catch ex As Exception
            MsgBox(ex.Message & " in SalvaDati", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        'Convalida date

        Select Case e.ColumnIndex

            ' E_Colonne values are indexes into DataGridView1.Columns, so they must follow the
            ' AddRange order in the designer. Users reordering columns only changes DisplayIndex,
            ' so these checks still hit the right cells.
            Case E_Colonne.DataRilascio
                ' The release date may be left empty. Any non-empty text must parse as a date, or
                ' the edit is cancelled and the cell keeps focus.
                If e.FormattedValue <> "" And Not IsDate(e.FormattedValue) Then
                    Rifiuta("Data di rilascio non valida!", e.FormattedValue)
                    e.Cancel = True
                End If

            Case E_Colonne.DataScadenza
                ' E'OBBLIGATORIO UNA DATA DI SCADENZA
                If Not IsDate(e.FormattedValue) Then
                    Rifiuta("Data di scadenza non valida!", e.FormattedValue)
                    e.Cancel = True
                End If

            Case Else
                ' Non valida nulla

        End Select
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        ' Mono's combo cell parses the Tipo shown as the IDTipo itself: the type chosen is the combo's SelectedValue.
        Dim cmbTipo As ComboBox = TryCast(Me.DataGridView1.EditingControl, ComboBox)
        If e.ColumnIndex = E_Colonne.TipoDocumento AndAlso cmbTipo IsNot Nothing Then
            Me.DataGridView1.CurrentCell.Value = cmbTipo.SelectedValue
            Me.DataGridView1.CancelEdit()
            Return
        End If
        ' Without this handler the grid shows its own error dialog for values that do not convert.
        Rifiuta(e.Exception.Message, Me.DataGridView1.EditingControl?.Text)
    End Sub

    ''' <summary>
    ''' Shows why an edit is refused, once: Mono ends the grid's edit again (validating it again) as the form is
    ''' reactivated when the box closes. A new edit shows it again.
    ''' </summary>
    Private Sub Rifiuta(ByVal testo As String, ByVal valore As Object)
        If Me.m_Rifiuto <> testo & valore Then MsgBox(testo, MsgBoxStyle.Exclamation)
        Me.m_Rifiuto = testo & valore
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Me.m_Rifiuto = Nothing
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Mono's combo cell shows its IDTipo (.NET's passes its Tipo here already, a String).
        If e.ColumnIndex = E_Colonne.TipoDocumento AndAlso TypeOf e.Value Is Integer AndAlso Me.DataSet2.T_TipiDocumento.FindByIDTipo(e.Value) IsNot Nothing Then
            e.Value = Me.DataSet2.T_TipiDocumento.FindByIDTipo(e.Value)("Tipo")
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' Mono's combo opens at the type list's current row, not at the cell's IDTipo.
        If TypeOf e.Control Is ComboBox AndAlso TypeOf Me.DataGridView1.CurrentCell.Value Is Integer Then CType(e.Control, ComboBox).SelectedValue = Me.DataGridView1.CurrentCell.Value
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Mono's grid raises no CellParsing and stores an emptied cell as "": it takes the column's null, as on .NET (a
        ' required one is then refused by SalvaDati).
        If "".Equals(Me.DataGridView1(e.ColumnIndex, e.RowIndex).Value) Then Me.DataGridView1(e.ColumnIndex, e.RowIndex).Value = DBNull.Value
    End Sub

    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.DefaultValuesNeeded
        ' New rows get the hidden CodErogante from the last CaricaDati call. Before any load it is
        ' 0, so the row belongs to no provider.
        e.Row.Cells("CodEroganteColumn").Value = Me.m_CodErogante
    End Sub

    Private Sub GAnaErogDocumentiBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GAnaErogDocumentiBindingSource.PositionChanged
        ' Mono's grid, adding its new row, drops its empty one and would take the row added (its last) for it and add
        ' another: it gets an empty new row back first.
        If Me.DataGridView1.Rows.Count = Me.GAnaErogDocumentiBindingSource.Count Then
            Me.DataGridView1.AllowUserToAddRows = False
            Me.DataGridView1.AllowUserToAddRows = True
        End If
    End Sub

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        ' Mono's grid, entering its new row from above the last row, goes back to the last row first and then adds two
        ' rows: the last row is made current before.
        If Me.DataGridView1.HitTest(e.X, e.Y).RowIndex = Me.DataGridView1.NewRowIndex AndAlso Me.DataGridView1.EndEdit() Then Me.GAnaErogDocumentiBindingSource.MoveLast()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Mono's grid, deleting its last row, moves onto its new row and starts a row there (unseen, see UserAddedRow):
        ' it has no new row while Delete is down.
        Me.DataGridView1.AllowUserToAddRows = (e.KeyCode <> Keys.Delete)
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        Me.DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.UserAddedRow
        ' Mono's grid never commits its new row (it cancels it when another is added): committed at once, unseen by the
        ' grid (which would show it twice); its required values are checked by SalvaDati.
        Me.GAnaErogDocumentiBindingSource.RaiseListChangedEvents = False
        Me.GAnaErogDocumentiBindingSource.EndEdit()
        Me.GAnaErogDocumentiBindingSource.RaiseListChangedEvents = True
    End Sub

    Private Sub DataGridView1_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowLeave
        ' Mono's grid commits no row it leaves, and entering its new row cancels the edits of the row left.
        If Me.DataGridView1.Rows(e.RowIndex).DataBoundItem Is Me.GAnaErogDocumentiBindingSource.Current Then Me.GAnaErogDocumentiBindingSource.EndEdit()
    End Sub

    Private Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        Me.SalvaDati()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        ' The host tells the buttons apart by this code: 2 for close, 3 for print.
        RaiseEvent TastoPremuto(2)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        RaiseEvent TastoPremuto(3)
    End Sub

    Private Sub cmdScaduti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScaduti.Click
        ' The filter buttons reload the provider from the last CaricaDati, which is 0 if none was
        ' made.
        CaricaDati(Me.m_CodErogante, 1)
    End Sub

    Private Sub cmdNonScaduti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNonScaduti.Click
        CaricaDati(Me.m_CodErogante, 2)
    End Sub

    Private Sub cmdTutti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTutti.Click
        CaricaDati(Me.m_CodErogante, 0)
    End Sub
End Class
