Imports EvmeLin
Imports EvmeLin.Models

''' <summary>
''' A user control around the combo cmbCausa: Init reads every TTabCausaCongs row, turns each into a
''' code, description and "NN - description" text, sorts them by that text and binds them as the
''' combo's items. Font and binding properties pass straight through to the same combo.
''' </summary>
Public Class ucListaCausaCong

    Private mConnstring As String
    Private CauseTA As Object


    ''' <summary>
    ''' A Larghezza of 0 or less keeps the designer width.
    ''' </summary>
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbCausa.Width = Larghezza
        mConnstring = ConnString
        Try
            Using dbContext As New APWGENContext(ConnString)

                ' The whole table is read first, so the "00" format below runs in memory, not in
                ' the query.
                Dim l As List(Of TTabCausaCong) = dbContext.TTabCausaCongs.ToList
                Dim la As New List(Of Object)
                ' A blank entry with value 0 lets no cause be selected.
                la.Add(New With {Key .Codice = 0, Key .Descrizione = String.Empty, Key .C = " "})
                la.AddRange((From a In l
                             Select New With {Key .Codice = a.Codice, Key .Descrizione = a.Descrizione, Key .C = (a.Codice.ToString("00") + " - " + a.Descrizione)}))

                ' Sorting by C keeps the blank " " entry ahead of texts such as "05 - ...", and
                ' the two-digit format puts code 3 ("03") before 12.
                CauseTA = la.OrderBy(Function(a) a.C).ToList
                cmbCausa.ItemsValueMember = "Codice"
                cmbCausa.ItemsDisplayMember = "C"
                cmbCausa.ItemsDataSource = CauseTA
            End Using
        Catch ex As Exception
            ' On any failure only the message is shown, and the combo keeps its earlier items.
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Property ImpostaFont As Font
        Get
            Return cmbCausa.Font
        End Get
        Set(value As Font)
            cmbCausa.Font = value
        End Set
    End Property


    ''' <summary>
    ''' Binds the selected value, separate from the item list set through ItemsDataSource.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return cmbCausa.DataSource
        End Get
        Set(ByVal Value As Object)
            cmbCausa.DataSource = Value
        End Set
    End Property

    Public Property DataMember() As String
        Get
            Return cmbCausa.DataMember
        End Get
        Set(ByVal Value As String)
            cmbCausa.DataMember = Value
        End Set
    End Property


End Class
