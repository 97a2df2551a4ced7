' Fills the inherited combo box from TTabCausaCongs plus a blank code-0 entry. The box has no
' items until Init runs, and a load failure only shows a message.
Imports EvmeLin.Models
Imports EvmeLin

Imports SyriVio.Models
Imports SyriVio
Public Class cmbCausaCong
    Inherits ucComboBox

    Private CauseTA

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then Me.cmbBox.Width = Larghezza
        Try
            Using bo As New APWGENContext(ConnString)
                ' Rows are loaded into memory first, and the "00" format pads codes to two digits,
                ' so code 7 with description Abc displays as "07 - Abc".
                Dim Arr = From a In bo.TTabCausaCongs.ToList
                          Select a.Codice, a.Descrizione, C = a.Codice.ToString("00") + " - " + a.Descrizione

                Dim DefaultZeroItem = New List(Of Object) From {
                                            New With {.Codice = 0, .Descrizione = String.Empty, .C = " "}
                                    }

                DefaultZeroItem.AddRange(Arr)

                ' The list is sorted by display text, not by numeric code.
                Me.CauseTA = DefaultZeroItem.OrderBy(Function(a) a.C).ToList

                Me.cmbBox.ItemsValueMember = "Codice"
                Me.cmbBox.ItemsDisplayMember = "C"
                Me.cmbBox.ItemsDataSource = CauseTA

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
