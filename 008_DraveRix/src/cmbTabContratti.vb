' Fills the inherited combo box from the TTabContrattis table through APWGENContext, with "00 -
' Nessuno" as its first entry. It exposes the selection as an integer and re-raises index changes
' as SelectedValueChanged.
Imports System.ComponentModel
Imports EvmeLin

Public Class cmbTabContratti
    Inherits ucComboBox

    Dim StatiTA As Object

    ''' <summary>
    ''' Raised with the inner box's event arguments whenever its selected index changes.
    ''' </summary>
    Public Event SelectedValueChanged As EventHandler

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbBox.Width = Larghezza

        Try
            Using context As New APWGENContext(ConnString)
                ' Codice stays numeric here, unlike the sibling combos, so SelectedValue can
                ' return it as an Integer.
                Dim ent = context.TTabContrattis.Select(Function(a) New With {.Codice = a.Codice, .Descrizione = a.Descrizione}).ToList.Select(Function(a) New With {.Codice = a.Codice, .Descrizione = a.Descrizione, .C = a.Codice.ToString("00") & " - " & a.Descrizione})
                StatiTA = ent.ToList

                ' The placeholder's code 0 matches the value the getter returns when nothing is
                ' selected.
                StatiTA.Insert(0, New With {.Codice = 0, .Descrizione = "Nessuno", .C = "00 - Nessuno"})

                cmbBox.ItemsValueMember = "Codice"
                cmbBox.ItemsDisplayMember = "C"
                cmbBox.ItemsDataSource = StatiTA
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    <Bindable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property SelectedValue As Integer
        Get
            ' With no selection or no data, the getter gives 0, the same as "Nessuno".
            If cmbBox.SelectedValue Is Nothing Then Return 0
            Return cmbBox.SelectedValue
        End Get
        Set(value As Integer)
            ' Any exception raised while setting the value is discarded, so the setter never
            ' throws.
            Try
                cmbBox.SelectedValue = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Fires on every index change, including ones made through the setter and the initial binding.
    ''' </summary>
    Private Sub cmbSedi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBox.SelectedIndexChanged
        RaiseEvent SelectedValueChanged(Me, e)
    End Sub
End Class
