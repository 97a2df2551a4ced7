' Builds a list of selector wrappers for the records that match a given erogante code, with a
' placeholder entry first, and binds it to the cmbPerc combo box. The cmdOrdinamento button cycles
' the display mode A → C → CF → A, which rebinds the combo with a different display property and
' keeps the current choice. Each change of selection raises SceltaEffettuata, and Percipiente
' reads the same selected item. CaricaDati must run first, because the combo is empty until the
' list has been filled.
Imports SyriVio.Models
Imports SyriVio
Imports APWEntityExt
Imports APWUtilityCore.Utility

Public Class ucSelPerc

#Region "Eventi"
    Public Event SceltaEffettuata(SelPerc As ZAnaDPSelettore)
#End Region

#Region "Variabili membro"
    Private lPercSel As New List(Of ZAnaDPSelettore)
    Private mModalita As String = "A"
#End Region

#Region "Routine Dв Store"
    Public Sub CaricaDati(ConnString As String, CodErogante As Integer)
        Try
            lPercSel.Clear()

            ' The placeholder with CodDipendente 0 is always at index 0, so the list is never
            ' empty after a successful load.
            Using lAPWCorr As New APWCORRENTEContext(ConnString)
                Dim dpne As New ZAnaDp()
                dpne.CodDipendente = 0

                Dim ZAnaDPSle As New ZAnaDPSelettore()
                ZAnaDPSle.Percipiente = dpne

                lPercSel.Add(ZAnaDPSle)

                Dim ldp As List(Of ZAnaDp) = (From d In lAPWCorr.ZAnaDps
                                                 Where d.CodErogante = CodErogante).ToList()
                For Each dp As ZAnaDp In ldp
                    Dim vZAnaDPSle As New ZAnaDPSelettore()
                    vZAnaDPSle.Percipiente = dp
                    lPercSel.Add(vZAnaDPSle)
                Next
            End Using
            ' Errors are shown in a message box and not rethrown, so callers get no sign that
            ' loading failed.
            cmdOrdinamento.Text = mModalita
            CaricaCombo()
        Catch ex As Exception
            Dim fm As New frmMsgBox
            fm.Init(ex.Message & " in CaricaDati", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
        End Try
    End Sub
#End Region

#Region "Routine personalizzate"

    Private Sub cmdOrdinamento_Click(sender As Object, e As EventArgs) Handles cmdOrdinamento.Click
        Dim Sel As Object = cmbPerc.SelectedItem
        Select Case mModalita
            Case "A" : mModalita = "C"
            Case "C" : mModalita = "CF"
            Case "CF" : mModalita = "A"
        End Select
        CaricaCombo()
        ' Sel is the same object instance that sits in lPercSel, so the earlier choice is found
        ' again after rebinding.
        cmbPerc.SelectedItem = Sel
    End Sub

    Private Sub CaricaCombo()
        ' Clearing the binding first makes the same list bind again, so the new DisplayMember
        ' takes effect; Sorted is off so the list order is kept.
        cmbPerc.DataSource = Nothing
        cmbPerc.Sorted = False
        If lPercSel.Any Then
            cmbPerc.DataSource = lPercSel
            ' For example, mode "CF" shows the property named "CoNoCF".
            cmbPerc.DisplayMember = "CoNo" & mModalita
            cmdOrdinamento.Text = mModalita
        End If
    End Sub

    Private Sub cmbErog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPerc.SelectedIndexChanged
        If Not IsNothing(cmbPerc.SelectedItem) Then
            RaiseEvent SceltaEffettuata(cmbPerc.SelectedItem)
        End If
    End Sub

    Public ReadOnly Property Percipiente As ZAnaDPSelettore
        Get
            Return cmbPerc.SelectedItem
        End Get
    End Property
#End Region

End Class
