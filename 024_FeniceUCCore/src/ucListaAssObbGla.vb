' Fills a combo with the rows of TTabGlaAssObbs, shown as "code - description", plus a "000 -
' Nessuno" entry. It keeps the combo's tooltip equal to the text it shows, and passes the font and
' the data binding through to the combo. Init must be called before the list has any items.
Imports EvmeLin
Imports EvmeLin.Models
Imports System.Data.Sql
Imports System.Data
Imports SyriVio.Models
Imports SyriVio

Public Class ucListaAssObbGla

    Private mConnstring As String
    Private AssObbTA As Object

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbAssObb.Width = Larghezza
        mConnstring = ConnString
        Try
            Using dbContext As New APWGENContext(ConnString)

                ' The first query gives one identical "000 - Nessuno" row for each table row.
                ' Union compares the Key fields by value, so they merge into one row. An empty
                ' table gives no such row. ToList runs the query before the context is disposed.
                AssObbTA = (From a In dbContext.TTabGlaAssObbs.AsEnumerable()
                            Select New With {Key .Codice = "000", Key .Descri = "", Key .C = "000 - Nessuno"}).Union(
                            From a In dbContext.TTabGlaAssObbs
                            Select New With {Key .Codice = a.Codice, Key .Descri = a.Descri, Key .C = (a.Codice + " - " + a.Descri)}).OrderBy(Function(a) a.C).ToList
                cmbAssObb.ItemsValueMember = "Codice"
                cmbAssObb.ItemsDisplayMember = "C"
                cmbAssObb.ItemsDataSource = AssObbTA
            End Using
            C1SuperTooltip1.SetToolTip(cmbAssObb, cmbAssObb.Text)
        Catch ex As Exception
            ' On any failure, the message is shown and the combo keeps no item source.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbAssObb.TextChanged
        ' The sender is the combo, and its Text is read late-bound.
        C1SuperTooltip1.SetToolTip(cmbAssObb, sender.text)
    End Sub


    Public Property ImpostaFont As Font
        Get
            Return cmbAssObb.Font
        End Get
        Set(value As Font)
            cmbAssObb.Font = value
        End Set
    End Property


    ''' <summary>
    ''' Sets the combo's own binding, which is separate from the ItemsDataSource list that Init
    ''' fills.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return cmbAssObb.DataSource
        End Get
        Set(ByVal Value As Object)
            cmbAssObb.DataSource = Value
        End Set
    End Property

    Public Property DataMember() As String
        Get
            Return cmbAssObb.DataMember
        End Get
        Set(ByVal Value As String)
            cmbAssObb.DataMember = Value
        End Set
    End Property


End Class
