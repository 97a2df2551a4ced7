Imports System.Data.SqlClient
Imports TestSupport
Imports Xunit

Public Class ListaNazioniTests

    <Fact>
    Public Sub Init_ElencaLeNazioniDellaTabellaInOrdine()
        ' The same connection string seeds the table and is passed to Init, so the control reads
        ' the rows written here.
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWGEN")
        Using cn As New SqlConnection(cs)
            cn.Open()
            ' The table is emptied first so the combo can show only these two rows. SPAGNA is
            ' inserted before AUSTRIA, yet AUSTRIA sorts first both by name and by code (202
            ' against 203), so the expected order must come from the control, not from insertion.
            For Each sql As String In {"DELETE FROM CO_NAZIONI",
                                       "INSERT INTO CO_NAZIONI (Cod_Cittadinanza, Des_Nazione, Cod770, FLG_UE) VALUES ('203', 'SPAGNA', '067', 'S')",
                                       "INSERT INTO CO_NAZIONI (Cod_Cittadinanza, Des_Nazione, Cod770, FLG_UE) VALUES ('202', 'AUSTRIA', '008', 'S')"}
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using

        Using f As New Form()
            Dim lista As New ucListaNazioni()
            f.Controls.Add(lista)
            f.Show()
            lista.Init(cs)

            ' The combo is handled late-bound through Object, so Items and SelectedIndex are
            ' resolved at run time.
            Dim combo As Object = lista.Controls("cmbNazioni")
            ' Three items for two rows: index 0 is an extra entry the test never reads, then
            ' AUSTRIA at 1 and SPAGNA at 2.
            Assert.Equal(3, combo.Items.Count)
            ' Nazione is read after each change of SelectedIndex, so it must follow the combo's
            ' selection.
            combo.SelectedIndex = 1
            Assert.Equal("AUSTRIA", lista.Nazione)
            combo.SelectedIndex = 2
            Assert.Equal("SPAGNA", lista.Nazione)
        End Using
    End Sub

End Class
