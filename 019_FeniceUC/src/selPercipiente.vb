' Lets the user pick a recipient from a combo box bound to one of three typed table adapters. The
' init_ method that is called sets tipo, which chooses the adapter, and supplies the connection
' string, so one must run first. The order button cycles the sort mode, and every reload goes
' through CaricaDati, which rebinds the list and clears the selection fields. Picking an item
' fills those fields and raises SceltaEffettuata, which is how the host learns of a choice.
Imports System.Windows.Forms

Public Class selPercipiente
    Private m_CodPercipiente As Integer
    Private m_Cono As String
    Private m_CF As String


    Private m_ConnectionString As String
    Private m_IdUtente As Integer
    Private m_CodErogante As Integer
    ''' <summary>
    ''' Both stay -1 until an init_ method runs; with -1, CaricaDati matches no case and only clears
    ''' the selection fields.
    ''' </summary>
    Private m_modalita As Integer = -1
    Private m_tipo As Integer = -1
    Private m_campo As String
    Private m_Anno As Integer
    Private m_Valore As String
    Public Event SceltaEffettuata()

    Public Sub init_PercNormale(ByVal ConnectionString As String, ByVal Idutente As Integer, ByVal CodErogante As Integer)
        m_ConnectionString = ConnectionString
        m_IdUtente = Idutente
        m_CodErogante = CodErogante
        m_tipo = 0
        m_modalita = 0
        CaricaDati()
    End Sub
    ''' <summary>
    ''' Tipo 1: the C_Anagrafica queries in CaricaDati take no parameters.
    ''' </summary>
    Public Sub init_PercCertificaz(ByVal ConnectionString As String, ByVal Idutente As Integer, ByVal CodErogante As Integer)
        m_ConnectionString = ConnectionString
        m_IdUtente = Idutente
        m_CodErogante = CodErogante
        m_tipo = 1
        m_modalita = 0
        CaricaDati()
    End Sub
    ''' <summary>
    ''' Tipo 2 also needs Anno and Campo, which CaricaDati passes to each MOD_CU query.
    ''' </summary>
    Public Sub init_PercCU(ByVal ConnectionString As String, ByVal Idutente As Integer, ByVal CodErogante As Integer, ByVal Anno As Integer, ByVal Campo As String)
        m_ConnectionString = ConnectionString
        m_IdUtente = Idutente
        m_CodErogante = CodErogante
        m_tipo = 2
        m_modalita = 0
        m_campo = Campo
        m_Anno = Anno
        CaricaDati()
    End Sub

    ''' <summary>
    ''' For tipo 0 and 1 the sort mode goes 0, 1, 2 and back to 0, with labels A, C and CF. Tipo 2
    ''' has no mode-1 query, so it toggles between 0 and 2.
    ''' </summary>
    Private Sub btnOrdinamento_Click(sender As Object, e As EventArgs) Handles btnOrdinamento.Click
        Select Case Me.m_modalita
            Case 0
                If m_tipo = 2 Then m_modalita = 2 Else m_modalita = 1
            Case 1
                m_modalita = 2
            Case 2
                m_modalita = 0
        End Select
        CaricaDati()
        Me.cmbPerc.Focus()
    End Sub

    ''' <summary>
    ''' ValueMember and DisplayMember are set before DataSource, so the new list binds with the
    ''' right columns. Each call creates a fresh adapter and points its connection at
    ''' m_ConnectionString.
    ''' </summary>
    Private Sub CaricaDati()
        Me.Cursor = Cursors.WaitCursor
        Select Case Me.m_tipo
            Case 0
                Dim ZAnaDP2TableAdapter1 As DataSet1TableAdapters.Z_AnaDP2TableAdapter = New DataSet1TableAdapters.Z_AnaDP2TableAdapter
                Dim ZAnaDP2DataTable1 As DataSet1.Z_AnaDP2DataTable = New DataSet1.Z_AnaDP2DataTable
                Me.cmbPerc.ValueMember = "CodDipendente"
                Me.cmbPerc.DisplayMember = "Cono"
                ZAnaDP2TableAdapter1.Connection.ConnectionString = Me.m_ConnectionString
                Select Case Me.m_modalita
                    Case 0
                        Me.btnOrdinamento.Text = "A"
                        Me.txtCono.Visible = False
                        ZAnaDP2DataTable1 = ZAnaDP2TableAdapter1.GetDataAlfabetico(Me.m_CodErogante)
                        Me.cmbPerc.DataSource = ZAnaDP2DataTable1
                    Case 1
                        Me.btnOrdinamento.Text = "C"
                        Me.txtCono.Visible = False
                        ZAnaDP2DataTable1 = ZAnaDP2TableAdapter1.GetDataNumerico(Me.m_CodErogante)
                        Me.cmbPerc.DataSource = ZAnaDP2DataTable1
                    Case 2
                        Me.btnOrdinamento.Text = "CF"
                        ' txtCono is visible only in CF order, and the selection handler fills it
                        ' only for tipo 0.
                        Me.txtCono.Visible = True
                        ZAnaDP2DataTable1 = ZAnaDP2TableAdapter1.GetDataCofi(Me.m_CodErogante)
                        Me.cmbPerc.DataSource = ZAnaDP2DataTable1
                End Select
            Case 1
                Dim C_AnagraficaTableAdapter As DataSet1TableAdapters.C_AnagraficaTableAdapter = New DataSet1TableAdapters.C_AnagraficaTableAdapter
                Dim C_AnagraficaDataTable As DataSet1.C_AnagraficaDataTable = New DataSet1.C_AnagraficaDataTable
                Me.cmbPerc.ValueMember = "IDPercipiente"
                Me.cmbPerc.DisplayMember = "Cono"
                C_AnagraficaTableAdapter.Connection.ConnectionString = Me.m_ConnectionString
                Select Case Me.m_modalita
                    Case 0
                        Me.btnOrdinamento.Text = "A"
                        Me.txtCono.Visible = False
                        C_AnagraficaDataTable = C_AnagraficaTableAdapter.GetDataAlfabetico()
                        Me.cmbPerc.DataSource = C_AnagraficaDataTable
                    Case 1
                        Me.btnOrdinamento.Text = "C"
                        Me.txtCono.Visible = False
                        C_AnagraficaDataTable = C_AnagraficaTableAdapter.GetDataNumerico()
                        Me.cmbPerc.DataSource = C_AnagraficaDataTable
                    Case 2
                        Me.btnOrdinamento.Text = "CF"
                        Me.txtCono.Visible = True
                        C_AnagraficaDataTable = C_AnagraficaTableAdapter.GetDataCofi()
                        Me.cmbPerc.DataSource = C_AnagraficaDataTable
                End Select
            Case 2
                Dim MOD_CUTableAdapter1 As DataSet1TableAdapters.MOD_CUTableAdapter = New DataSet1TableAdapters.MOD_CUTableAdapter
                Dim MOD_CUDataTable1 As DataSet1.MOD_CUDataTable = New DataSet1.MOD_CUDataTable
                Me.cmbPerc.ValueMember = "CodFisc"
                Me.cmbPerc.DisplayMember = "C"
                MOD_CUTableAdapter1.Connection.ConnectionString = Me.m_ConnectionString
                Select Case Me.m_modalita
                    Case 0
                        Me.btnOrdinamento.Text = "A"
                        Me.txtCono.Visible = False
                        MOD_CUDataTable1 = MOD_CUTableAdapter1.GetData(Me.m_Anno, Me.m_CodErogante, Me.m_campo)
                        Me.cmbPerc.DataSource = MOD_CUDataTable1
                    Case 2
                        Me.btnOrdinamento.Text = "CF"
                        Me.txtCono.Visible = False
                        MOD_CUDataTable1 = MOD_CUTableAdapter1.GetDataCofi(Me.m_Anno, Me.m_CodErogante, Me.m_campo)
                        Me.cmbPerc.DataSource = MOD_CUDataTable1
                End Select
        End Select
        ' These resets run after the rebinding, so values captured by the selection handler while
        ' the list reloads are cleared. The property setters depend on this and assign their value
        ' only after calling CaricaDati.
        m_CodPercipiente = 0
        m_Valore = ""
        m_Cono = ""
        m_CF = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbPerc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPerc.SelectedIndexChanged
        Select Case m_tipo
            Case 0
                ' SelectedValue comes from the ValueMember column: an integer id for tipo 0 and 1,
                ' and the CodFisc string for tipo 2.
                m_CodPercipiente = CType(cmbPerc.SelectedValue, Integer)
                m_Cono = cmbPerc.Text
                txtCono.Text = m_Cono
            Case 1
                m_CodPercipiente = CType(cmbPerc.SelectedValue, Integer)
                m_Cono = cmbPerc.Text
            Case 2
                m_CF = CType(cmbPerc.SelectedValue, String)
                Dim i As Integer
                Select Case m_modalita
                    Case 0
                        ' InStr gives the 1-based position of the first dash. In mode 0, "ABC - X"
                        ' gives i = 5, and Substring(0, 3) returns "ABC". If the dash is at
                        ' position 1 or 2, m_Cono keeps its earlier value.
                        i = InStr(cmbPerc.Text, "-")
                        If i > 2 Then
                            m_Cono = cmbPerc.Text.Substring(0, i - 2)
                        End If
                    Case 2
                        ' In mode 2 the name follows the dash: "X - ABC" gives i = 3, and
                        ' Substring(4) returns "ABC".
                        i = InStr(cmbPerc.Text, "-")
                        If i > 2 Then
                            m_Cono = cmbPerc.Text.Substring(i + 1)
                        End If
                End Select
        End Select

        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Reloads and tries to select CodFisc until the combo box holds it, giving up after about 5
    ''' seconds. The stopwatch is stopped only long enough to read it and then restarted, so time
    ''' adds up across attempts. The body runs at least once. Selecting by CodFisc fits tipo 2,
    ''' whose ValueMember is CodFisc.
    ''' </summary>
    Public Sub AggiungiNuovo(Optional ByVal CodFisc As String = "")
        Dim miotimer As Stopwatch = Stopwatch.StartNew
        Dim msTrascorsi As Single
        Do
            CaricaDati()
            cmbPerc.SelectedValue = CodFisc
            miotimer.Stop()
            msTrascorsi = miotimer.ElapsedMilliseconds.ToString
            If msTrascorsi > 5000 Then
                Exit Do
            Else
                miotimer.Start()
            End If
        Loop Until cmbPerc.SelectedValue = CodFisc
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' Uses the same retry scheme, but the test comes first and compares the display text with CoNo
    ''' &amp; " - " &amp; CodFisc, for example "ABC - X". When that text is already shown, nothing
    ''' reloads. After 5 seconds the loop stops and SceltaEffettuata is raised anyway.
    ''' </summary>
    Public Sub AggiornaDip(ByVal CoNo As String, Optional ByVal CodFisc As String = "")
        Dim miotimer As Stopwatch = Stopwatch.StartNew
        Dim msTrascorsi As Single
        Dim TestoAtteso As String
        TestoAtteso = CoNo & " - " & CodFisc
        Do While cmbPerc.Text <> TestoAtteso
            CaricaDati()
            cmbPerc.SelectedValue = CodFisc
            miotimer.Stop()
            msTrascorsi = miotimer.ElapsedMilliseconds.ToString
            If msTrascorsi > 5000 Then
                Exit Do
            Else
                miotimer.Start()
            End If
        Loop
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' The reload clears the selection fields, so the host receives an empty choice through
    ''' SceltaEffettuata.
    ''' </summary>
    Public Sub EliminaPercipiente()
        CaricaDati()
        RaiseEvent SceltaEffettuata()
    End Sub

    Public Sub SvuotaSelettore()
        Me.cmbPerc.Text = ""
        Me.cmbPerc.SelectedValue = ""
    End Sub


    ''' <summary>
    ''' Each setter reloads first and then stores its value, because CaricaDati resets all four
    ''' fields; the reverse order would lose the value. Reading a property never reloads.
    ''' </summary>
    Public Property Valore As String
        Set(v As String)
            CaricaDati()
            m_Valore = v
        End Set
        Get
            Return m_Valore
        End Get
    End Property
    Public Property CodPercipiente As Integer
        Set(v As Integer)
            CaricaDati()
            m_CodPercipiente = v
        End Set
        Get
            Return m_CodPercipiente
        End Get
    End Property
    Public Property CoNo As String
        Set(v As String)
            CaricaDati()
            m_Cono = v
        End Set
        Get
            Return m_Cono
        End Get
    End Property
    Public Property CF As String
        Set(v As String)
            CaricaDati()
            m_CF = v
        End Set
        Get
            Return m_CF
        End Get
    End Property
End Class
