Imports EvmeLin.Models
Imports EvmeLin

Imports SyriVio.Models
Imports SyriVio

Imports C1.Win.Input
Imports System.ComponentModel

Public Class cmbCausaliPresenze
    Inherits ucComboBox

    Private TabCauPreTA As Object
    Public Sub Init(ConnString As String, CodErogante As Integer, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then Me.cmbBox.Width = Larghezza
        Try
            Using bo As New APWCORRENTEContext(ConnString)
                ' Codes 100 and 101 never appear. Padding gives three digits, so 7 becomes "007";
                ' a code above 999 gives a negative count and throws.
                ' The employer's rows are read first and shaped in memory: EF Core 3.1 translates neither the array literal nor the padded text.
                Dim Arr = (From a In bo.PTabCauPres.Where(Function(x) x.CodErogante = CodErogante).AsEnumerable
                          Where a.CodErogante = CodErogante AndAlso Not {100, 101}.Contains(a.Codi)
                          Select Codice = a.Codi, Descri = a.Caus, C = New String("0"c, 3 - a.Codi.ToString.Length) + a.Codi.ToString + " - " + a.Caus).ToList

                ' Keep the same property names and types as the rows of Arr, or Union no longer
                ' compiles.
                Dim DefaultItem = New With {Key .Codice = 0, Key .Descri = "Non Specificata", Key .C = "000 - Non Specificata"}

                Dim ListaCausali = Arr.Union({DefaultItem}).OrderBy(Function(a) a.C).ToList

                Me.cmbBox.ItemsValueMember = "Codice"
                Me.cmbBox.ItemsDisplayMember = "C"
                Me.cmbBox.ItemsDataSource = ListaCausali
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    <Bindable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property SelectedValue As Integer
        Get
            ' No selection reads as 0, the code of the default item.
            Return If(cmbBox.SelectedValue Is Nothing, 0, cmbBox.SelectedValue)
        End Get
        Set(ByVal value As Integer)
            ' Errors on assignment are swallowed; callers get no signal.
            Try
                cmbBox.SelectedValue = value
            Catch ex As Exception
            End Try
        End Set
    End Property

End Class
