''' <summary>
''' A user control that wraps a combo box filled by a table adapter with the rows for one erogante
''' code, plus a button that switches between two fill orders. init must run first: it stores the
''' code that every later reload uses. The button's caption records the current order, and
''' AggiornaCombo reloads in that order. Button clicks, selection changes and Aggiorna all raise
''' SceltaEffettuata.
''' </summary>
Public Class selettoreCovDev
    ''' <summary>
    ''' Set by init and passed to every fill; declared without a type, so it holds an Object.
    ''' </summary>
    Dim m_codErogante
    Public Event SceltaEffettuata()
    Dim Tips As New clsToolTip
    ''' <summary>
    ''' Reads and writes the value member of the selected item.
    ''' </summary>
    Public Property Covo As Integer
        Get
            Return cmbcovo.SelectedValue
        End Get
        Set(value As Integer)
            cmbcovo.SelectedValue = value
        End Set
    End Property
    Public Property Index As Integer
        Get
            Return cmbcovo.SelectedIndex
        End Get
        Set(value As Integer)
            cmbcovo.SelectedIndex = value
        End Set
    End Property
    Function Count() As Integer
        Return (cmbcovo.Items.Count)
    End Function
    ''' <summary>
    ''' "C" means the list is loaded with FillCod_Dev and "A" means FillDev_Cod; each click loads
    ''' the other order and flips the caption and tooltip.
    ''' </summary>
    Private Sub C1Button1_Click(sender As Object, e As EventArgs) Handles C1Button1.Click
        Dim CodToSelect As Integer
        ' Saved before the reload rebinds the list so the same code can be reselected; -1 marks a
        ' missing or non-numeric value.
        If IsNumeric(cmbcovo.SelectedValue) Then
            CodToSelect = cmbcovo.SelectedValue
        Else
            CodToSelect = -1
        End If
        Tooltip1.RemoveAll()
        If C1Button1.Text = "C" Then
            C1Button1.Text = "A"

            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillDev_Cod(AppEro.Z_SCaTe1, m_codErogante)
            Tooltip1.SetToolTip(C1Button1, Tips.CreateToolTip("Passa ad un ordinamento per Codice Voce"))
        Else

            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillCod_Dev(AppEro.Z_SCaTe1, m_codErogante)

            C1Button1.Text = "C"
            Tooltip1.SetToolTip(C1Button1, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))

        End If
        ' Only positive codes are restored, so 0 or -1 keeps whatever item the reload left
        ' selected.
        If CodToSelect > 0 Then
            cmbcovo.SelectedValue = CodToSelect
        End If
        RaiseEvent SceltaEffettuata()
    End Sub

    Public Sub Aggiorna()
        RaiseEvent SceltaEffettuata()
    End Sub
    ''' <summary>
    ''' Reloads in the current order and leaves the caption and tooltip unchanged.
    ''' </summary>
    Public Sub AggiornaCombo()
        If C1Button1.Text = "C" Then
            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillCod_Dev(AppEro.Z_SCaTe1, m_codErogante)
        Else

            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillDev_Cod(AppEro.Z_SCaTe1, m_codErogante)
        End If
    End Sub

    Public Sub init(CodErogante As Integer)
        m_codErogante = CodErogante
        ' Keeps the order the caption shows and sets the tooltip to name the other order.
        If C1Button1.Text = "C" Then
            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillCod_Dev(AppEro.Z_SCaTe1, m_codErogante)
            C1Button1.Text = "C"
            Tooltip1.SetToolTip(C1Button1, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))
        Else
            C1Button1.Text = "A"
            Z_SCaTe1TableAdapter.Connection.ConnectionString = GlobConnString
            Z_SCaTe1TableAdapter.FillDev_Cod(AppEro.Z_SCaTe1, m_codErogante)
            Tooltip1.SetToolTip(C1Button1, Tips.CreateToolTip("Passa ad un ordinamento per Codice Voce"))
        End If
    End Sub

    ''' <summary>
    ''' Setting Covo or Index to a different item also runs this handler and raises the event.
    ''' </summary>
    Private Sub cmbcovo_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cmbcovo.SelectedIndexChanged
        Dim s As String
        s = cmbcovo.Text

        RaiseEvent SceltaEffettuata()
    End Sub
End Class
