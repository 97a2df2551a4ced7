' Lets the user pick an "erogante" from a combo box filled, for the user id passed to init, in
' alphabetical or code order. init must run before CaricaDati so the adapter gets the connection
' string and user id. The toggle button switches order and reloads. Changing or leaving the combo
' stores its code and text and raises SceltaEffettuata. Setting CodErogante reloads the list and
' then selects that code.
Imports APWComponentForm
Public Class selErogante

    ''' <summary>
    ''' 0 loads in alphabetical order, 1 in code order; Load resets it to 0.
    ''' </summary>
    Private m_modalita As Integer
    Private m_CodErogante As Integer
    Private m_Debr As String
    Private m_ConnectionString As String
    Private m_IdUtente As Integer
    Public Event SceltaEffettuata()

    Public Sub init(ByVal ConnectionString As String, Idutente As Integer)

        m_ConnectionString = ConnectionString

        m_IdUtente = Idutente

    End Sub


    Private Sub cmdAlfCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlfCod.Click

        ' Any value other than 0 or 1 matches no case and stays unchanged.
        Select Case m_modalita

            Case 0 'ALFABETICO

                m_modalita = 1

            Case 1 'CODICE

                m_modalita = 0
        End Select


        CaricaDati()

        cmbErog.Focus()


    End Sub

    Public Sub CaricaDati()

        Me.Cursor = Cursors.WaitCursor

        Try

            G_AnaErogTableAdapter.Connection.ConnectionString = m_ConnectionString


            Select Case m_modalita

                Case 0 'alfabetico

                    cmdAlfCod.Text = "A"

                    ' The caption shows the current order: "A" for alphabetical, "C" for code.
                    G_AnaErogTableAdapter.FillAidUtente(Me.DataSet1.G_AnaErog, m_IdUtente)


                Case 1 'codice

                    cmdAlfCod.Text = "C"

                    G_AnaErogTableAdapter.FillCidUtente(Me.DataSet1.G_AnaErog, m_IdUtente)


            End Select

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Me.Cursor = Cursors.Default

            ' On a failed fill the error is only shown, and the list keeps whatever it held
            ' before.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub SelEroganti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_modalita = 0

        G_AnaErogTableAdapter.Connection.ConnectionString = m_ConnectionString

    End Sub

    ''' <summary>
    ''' Leaving the combo also lands here, so SceltaEffettuata can fire without any change of
    ''' selection; with nothing selected, CInt of Nothing gives 0.
    ''' </summary>
    Private Sub cmbErog_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbErog.SelectedIndexChanged, cmbErog.LostFocus
        m_CodErogante = CInt(cmbErog.SelectedValue)
        m_Debr = cmbErog.Text

        RaiseEvent SceltaEffettuata()

    End Sub

    Public Property CodErogante As Integer

        Get

            Return m_CodErogante

        End Get

        Set(value As Integer)

            m_CodErogante = value

            ' The reload must come first, or the code may not be in the list yet when it is
            ' selected.
            CaricaDati()

            ' A change of selection here raises SelectedIndexChanged, which overwrites
            ' m_CodErogante and m_Debr from the combo and raises SceltaEffettuata.
            cmbErog.SelectedValue = value

        End Set

    End Property

    Public Property Debr As String

        Get

            Return m_Debr

        End Get

        Set(value As String)

            m_Debr = value

            ' Only reloads the list; the combo is not moved to the text given.
            CaricaDati()


        End Set

    End Property

End Class
