' Loads the country list into a combo whose value and shown text are both the country description.
' When the selection changes, the chosen description is stored in mNazione and announced through
' SceltaEffettuata. Nazione returns that description, or Nothing while the combo shows no text.
Imports EvmeLin
''' <summary>
''' Lista delle Nazioni
''' </summary>
Public Class cmbListaNazioni

    ''' <summary>
    ''' Tabella delle nazioni
    ''' </summary>
    Private NazioniTA


    ''' <summary>
    ''' Action della SceltaEffettuata
    ''' </summary>
    ''' <param name="Focused">Focused</param>
    Public Event SceltaEffettuata(Focused As Boolean)

    Public Sub Init(ConnString As String,
                    Optional Larghezza As Integer = 0)

        If Larghezza > 0 Then cmbBox.Width = Larghezza

        Try
            Using dbGen As New APWGENContext(ConnString)

                ' The empty DesNazione sorts first, which puts a blank entry at the top of the
                ' list.
                NazioniTA = (From a In dbGen.CoNazionis.AsEnumerable()
                             Select DesNazione = String.Empty, Cod770 = String.Empty, FlgUe = String.Empty
                             ).Union(
                           From a In dbGen.CoNazionis
                             Select DesNazione = a.DesNazione, Cod770 = a.Cod770, FlgUe = a.FlgUe
                             ).OrderBy(Function(a) a.DesNazione).ToList

                cmbBox.ItemsValueMember = "DesNazione"
                cmbBox.ItemsDisplayMember = "DesNazione"
                cmbBox.ItemsDataSource = NazioniTA

            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmbNazioni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBox.SelectedIndexChanged
        mNazione = cmbBox.SelectedValue
        ' Focused is read late-bound from the sender, so listeners learn whether the combo had
        ' focus when its selection changed.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    ''' <summary>
    ''' È la descrizione della nazione selezionata
    ''' </summary>
    Private mNazione As String

    ''' <summary>
    ''' Setting Nazione only stores the value and does not move the combo's selection. The getter
    ''' still returns Nothing while the combo text is empty.
    ''' </summary>
    Public Property Nazione() As String
        Get
            If cmbBox.Text = String.Empty Then
                Nazione = Nothing
            Else
                Nazione = mNazione
            End If

        End Get
        Set(ByVal value As String)
            mNazione = value
        End Set
    End Property

End Class
