''' <summary>
''' A grid dialog whose buttons and data are supplied by the code that subscribes to its events. On
''' load it builds a default Conferma/Chiudi button list, raises EConfiguraPulsantiera so handlers
''' can edit Proprietà before Pulsantiera.Configura applies it, then raises ECaricaDati so handlers
''' can fill the grid. Every button press is forwarded through ETastoPremuto, and only Chiudi lets
''' the form close. Callers read and write cells through OutGrid and InGrid and set a column filter
''' through ApplicaFiltro.
''' </summary>
Public Class frmGriglia

    Public GestGriglie As GestioneGriglie = New GestioneGriglie()
    Public TipoFormato As GestioneGriglie.TipoFormato
    Public Proprietà As New List(Of clsButtonProperty)
    Dim mSolaLettura As Boolean
    Public allowClose As Boolean = False

    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi = 2
    End Enum

    Public Event EConfiguraPulsantiera()
    Public Event ECaricaDati()
    Public Event ETastoPremuto(ByVal Tasto As Integer)
    Public Event FormChiusa()



    ''' <summary>
    ''' Every close attempt, including the title-bar X, is cancelled until allowClose is True, which
    ''' happens in the Chiudi handler or when a caller sets the public field.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If allowClose = False Then
            e.Cancel = True
        End If

    End Sub

    Private Sub frmDate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ShowIcon = False
        Dim AppoLstProp As New List(Of clsButtonProperty) From {
            New clsButtonProperty(E_Pulsanti.Conferma, "Conferma", ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty),
            New clsButtonProperty(E_Pulsanti.Chiudi, "Chiudi", ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty)
        }
        ' The defaults are assigned before EConfiguraPulsantiera is raised, so handlers see them
        ' and can change or replace the list, but any list set before Load is overwritten here.
        Proprietà = AppoLstProp
        RaiseEvent EConfiguraPulsantiera()
        Pulsantiera.Configura(Proprietà, 91, 0, 51)
        RaiseEvent ECaricaDati()
    End Sub

    Public Property SolaLettura() As Boolean
        Get
            Return mSolaLettura
        End Get
        Set(ByVal value As Boolean)
            mSolaLettura = value
        End Set
    End Property

    Public ReadOnly Property Grid() As C1.Win.FlexGrid.C1FlexGrid
        Get
            Return Grid1
        End Get
    End Property

    Public ReadOnly Property Panel() As Panel
        Get
            Return Panel1
        End Get
    End Property

    Public ReadOnly Property FiltroImpostato() As String
        Get
            Return Grid1.FilterDefinition
        End Get
    End Property

    Public Sub ApplicaFiltro(colonna As String, testo As String, Optional operatore As String = "Contains")
        ' The column is looked up by name, and the new definition replaces any existing filter.
        ' The text is escaped so that a value such as A&B is stored as A&amp;B and the XML stays
        ' valid.
        Dim indexColonna As Integer = Grid1.Cols(colonna).Index
        ' Costruisci la definizione del filtro
        Grid1.FilterDefinition = $"<ColumnFilters>
            <ColumnFilter TypeNamespace=""C1.Win.FlexGrid""
                          ColumnIndex=""{indexColonna}""
                          ColumnName=""{colonna}""
                          DataType=""System.String""
                          ValueFilterEnabled=""True""
                          ConditionFilterEnabled=""True""
                          ActiveFilter=""ConditionFilter"">
                <ConditionFilter AndConditions=""True"">
                    <Condition Operator=""{operatore}"" Parameter=""{System.Security.SecurityElement.Escape(testo)}"" />
                </ConditionFilter>
            </ColumnFilter>
        </ColumnFilters>"

    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' This is raised before the close logic, so subscribers also receive Chiudi while the form
        ' is still open.
        RaiseEvent ETastoPremuto(Tasto)

        'Gestione della Chiusura Pulsante
        If Tasto = E_Pulsanti.Chiudi Then
            allowClose = True
            Me.Close()
            ' FormChiusa is raised only after Close has returned.
            RaiseEvent FormChiusa()
        End If
    End Sub


    Public Function OutGrid(riga As Integer, colonna As Integer) As Object
        Return Grid1(riga, colonna)
    End Function

    Public Function OutGrid(riga As Integer, colonna As String) As Object
        Return Grid1(riga, colonna)
    End Function

    Public Sub InGrid(riga As Integer, colonna As Integer, Valore As String)
        Grid1(riga, colonna) = Valore
    End Sub


End Class
