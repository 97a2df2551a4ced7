' Shows a list of employers in a combo box, leaving out the ones linked to the given user, and
' reports each selection to the caller. CaricaDati must run first. It fills lErogSel and calls
' CaricaCombo, which binds the combo. The selection handler then updates the period text box and
' raises SceltaEffettuata. The mDatiCaricati flag keeps the handler quiet while the combo is being
' rebound.
Imports System.Windows.Forms
Imports QUARETROEntityExt
Imports System.Linq
Imports EvmeLin
Imports QUARETROEntity
Imports FeniceUCCore

Public Class ucSelErog
    Public Event SceltaEffettuata(SelErog As GAnaErogSelettore)

    ''' <summary>
    ''' The getter reads only the combo's state. The setter also switches the order button and the
    ''' period box, and colours the box pale green when it is enabled.
    ''' </summary>
    Public Property Abilitato() As Boolean
        Get
            Return cmbErog.Enabled
        End Get
        Set(value As Boolean)
            cmdOrdinamento.Enabled() = value
            cmbErog.Enabled() = value
            txtPeriodoAM.Enabled() = value

            If value Then
                txtPeriodoAM.BackColor = Color.PaleGreen
            Else
                txtPeriodoAM.BackColor = Me.BackColor
            End If

        End Set
    End Property

    Private lErogSel As New List(Of GAnaErogSelettore)
    ''' <summary>
    ''' Display mode. It cycles C → A → CF → C, and is appended to "Debr" to choose the shown
    ''' property, so "A" displays DebrA.
    ''' </summary>
    Private mModalita As String = "C"
    ''' <summary>
    ''' Stays False during binding, so selection events raised while the DataSource is set do
    ''' nothing.
    ''' </summary>
    Private mDatiCaricati As Boolean = False

    Public Sub CaricaDati(ConnString As String, ConnStringGen As String, IDUtente As Int32)
        Try
            ' A new list, not the old one cleared: Mono's combo rebinds at the position kept for the old list,
            ' out of range once an employer is gone.
            lErogSel = New List(Of GAnaErogSelettore)
            Using gt As APWGENContext = New APWGENContext(ConnStringGen)
                Dim eros = gt.AUtentiErogantis.Where(Function(x) x.IdUtente = IDUtente)
                Using ct As APWCORRENTEContext = New APWCORRENTEContext(ConnString)
                    Dim eroganti = ct.VwErogAusMeses.ToList
                    ' Exclusion applies only when the user has rows. Any employer whose code
                    ' appears among them is dropped; with no rows, every row of the view is kept.
                    If eros.Any Then
                        eroganti = eroganti.Where(Function(p1) Not eros.Any(Function(p2) p2.CodErogante = p1.CodErogante)).ToList
                    End If
                    For Each ero In eroganti
                        Dim gs = New GAnaErogSelettore
                        gs.Erogante = ero
                        lErogSel.Add(gs)
                    Next
                End Using
            End Using
            cmdOrdinamento.Text() = mModalita
            CaricaCombo()
            If Not IsNothing(cmbErog.SelectedItem) Then
                txtPeriodoAM.Text = cmbErog.SelectedItem.PeriodoAM
            Else
                txtPeriodoAM.Text = String.Empty
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CaricaDati of ucSelErog")
        End Try
    End Sub

    Private Sub cmdOrdinamento_Click(sender As Object, e As EventArgs) Handles cmdOrdinamento.Click
        ' The selection is saved before rebinding so it can be restored afterwards. The restore
        ' works only because lErogSel still holds the same instances.
        Dim sal As Object = cmbErog.SelectedItem

        Select Case mModalita
            Case "C"
                mModalita = "A"
            Case "A"
                mModalita = "CF"
            Case "CF"
                mModalita = "C"
        End Select
        CaricaCombo()
        cmbErog.SelectedItem = sal
    End Sub

    Private Sub CaricaCombo()
        ' Sorted is switched off because a data-bound ComboBox cannot be sorted.
        cmbErog.DataSource = Nothing
        cmbErog.Sorted = False

        If lErogSel.Any Then
            mDatiCaricati = False
            cmbErog.DataSource = lErogSel
            cmbErog.DisplayMember = "Debr" & mModalita
            cmbErog.ValueMember = "CodErogante"
            mDatiCaricati = True
            cmdOrdinamento.Text() = mModalita

            ' Runs once the binding is complete, so the period box and SceltaEffettuata reflect
            ' the first item. With an empty list the combo stays unbound and nothing is raised.
            cmbErog_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cmbErog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbErog.SelectedIndexChanged
        If mDatiCaricati Then
            If Not IsNothing(cmbErog.SelectedItem) Then
                txtPeriodoAM.Text = cmbErog.SelectedItem.PeriodoAM
                RaiseEvent SceltaEffettuata(cmbErog.SelectedItem)
            Else
                txtPeriodoAM.Text = String.Empty
            End If
        End If
    End Sub

    Public ReadOnly Property Erogante() As GAnaErogSelettore
        Get
            Return cmbErog.SelectedItem
        End Get
    End Property

    Public Property EroganteSelezionato() As Integer
        Get
            ' Returns the CodErogante of the selected item. With no selection the value is
            ' Nothing, which converts to 0.
            Return cmbErog.SelectedValue
        End Get
        Set(value As Integer)
            cmbErog.SelectedValue() = value
        End Set
    End Property
End Class
