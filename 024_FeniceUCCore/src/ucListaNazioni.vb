' Lists nations in a combo, keeps the chosen nation name and reports each selection change through
' SceltaEffettuata. Init loads the list from an EvmeLin.APWGENContext and must run first. The
' selection handler then keeps mNazione in step with the combo, and Nazione reads it back. Font,
' DataSource and DataMember pass straight through to the combo.
Imports EvmeLin
Imports EvmeLin.Models
Imports APWEN = EvmeLin
Public Class ucListaNazioni

    Public Event SceltaEffettuata(ByVal Focused As Boolean)
    Dim mConnstring As String
    Dim mNazione As String
    Dim NazioniTA As Object
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)


        If Larghezza > 0 Then
            cmbNazioni.Width = Larghezza
        End If
        mConnstring = ConnString

        Try
            Using _ctx As New EvmeLin.APWGENContext(ConnString)
                ' ToList runs while the context is still open. The blank rows come from each table
                ' row, so they exist only when the table is not empty, and sorting by DesNazione
                ' puts the empty name first.
                NazioniTA = (From a In _ctx.CoNazionis.AsEnumerable() Select DesNazione = String.Empty, Cod770 = String.Empty, FlgUe = String.Empty).Union(From a In _ctx.CoNazionis Select DesNazione = CStr(a.DesNazione), Cod770 = CStr(a.Cod770), FlgUe = CStr(a.FlgUe)).OrderBy(Function(a) a.DesNazione).ToList()

                ' Value and display are both the nation name, so SelectedValue is the name itself
                ' and not Cod770 or FlgUe.
                cmbNazioni.ItemsValueMember = "DesNazione"
                cmbNazioni.ItemsDisplayMember = "DesNazione"
                cmbNazioni.ItemsDataSource = NazioniTA
            End Using

        Catch ex As Exception
            ' Errors go back to the caller unchanged, so the caller must handle a failed load.
            Throw
        End Try

    End Sub

    Private Sub cmbNazioni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNazioni.SelectedIndexChanged
        mNazione = cmbNazioni.SelectedValue
        ' Focused is read late-bound from sender, which is the combo itself.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    Public Property Nazione As String
        Get
            ' When the combo text is empty, the getter returns Nothing even if mNazione holds a
            ' name.
            If cmbNazioni.Text <> String.Empty Then
                Return mNazione

            End If

        End Get
        Set(value As String)
            ' Setting only stores the name and does not select it in the combo.
            mNazione = value
        End Set
    End Property

    Public Property ImpostaFont As Font
        Get
            Return cmbNazioni.Font

        End Get
        Set(value As Font)
            cmbNazioni.Font = value

        End Set
    End Property

    Public Property DataSource As Object
        Get
            Return cmbNazioni.DataSource

        End Get
        Set(value As Object)
            cmbNazioni.DataSource = value
        End Set
    End Property

    Public Property DataMember As String
        Get
            Return cmbNazioni.DataMember

        End Get
        Set(value As String)
            cmbNazioni.DataMember = value
        End Set
    End Property


End Class
