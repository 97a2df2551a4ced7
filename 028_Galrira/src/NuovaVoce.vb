' Lets the user choose a free item number and a description, then exposes both through the public
' fields once the form closes. On load it marks the codes returned by the query for the current
' code as used. The numbers from 1 to 9999 that are still free fill the combo. OK requires both
' inputs; Cancel leaves "" and 0.
Imports System.Data.SqlClient


Public Class NuovaVoce
    Public Nuova_Descr As String
    Public Nuova_Voce As Integer

    Private Sub btmOk_Click(sender As Object, e As EventArgs) Handles btmOk.Click

        ' Both inputs are required; otherwise the form stays open.
        If txtDescrizione.Text = "" Or cmbNumeroVoce.SelectedItem = Nothing Then
            MsgBox("è necessario compilare entrambi i campi", vbExclamation + vbOKOnly)
            Exit Sub
        Else
            Nuova_Voce = cmbNumeroVoce.SelectedItem
            Nuova_Descr = txtDescrizione.Text
            Me.Close()
        End If
    End Sub

    Private Sub btmAnnulla_Click(sender As Object, e As EventArgs) Handles btmAnnulla.Click
        Nuova_Descr = ""
        Nuova_Voce = 0
        Me.Close()
    End Sub


    Private Sub NuovaVoce_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Conn1 As New SqlClient.SqlConnection(sc_SisCalc.GlobConnString)

        ' Cleared first, so closing the form any other way also reports "" and 0.
        Nuova_Descr = ""
        Nuova_Voce = 0
        Dim Z_Sca1 As New Galrira._Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
        Z_Sca1.Connection = Conn1

        Dim dt_z_Scat As _Z_ScaTe.Z_SCaTeDataTable
        dt_z_Scat = Nothing
        ' ****************** Cerco i Codici voci in uso su Z_SCACO *************
        dt_z_Scat = Z_Sca1.GetDataCodVoci(SistemaElaborazioneStart.CodE)

        Dim NumRecVoci As Integer = dt_z_Scat.Rows.Count
        Dim j As Integer
        Dim ArrayTotVoci(9999)
        Dim s As Integer = 0
        Dim ArrayParz(9999 - NumRecVoci - 1)
        ' Each slot holds its own number, so 0 can mark a used code and slot 0 is never offered.
        For j = 0 To 9999
            ArrayTotVoci(j) = j
        Next

        For j = NumRecVoci - 1 To 0 Step -1
            ' If codes 3 and 7 are in use, slots 3 and 7 become 0 and the combo lists 1, 2, 4, 5,
            ' 6, 8 and so on.
            ArrayTotVoci(CInt(dt_z_Scat.Rows(j).Item("Covo"))) = 0
        Next

        ' Packs the free numbers into ascending order at the front of ArrayParz.
        For j = 0 To 9999
            If ArrayTotVoci(j) <> 0 Then
                ArrayParz(s) = ArrayTotVoci(j)
                s += 1
            End If
        Next

        ' *** Carico il Combo con i valori possibili ***
        Me.cmbNumeroVoce.Items.AddRange(ArrayParz)
    End Sub
End Class
