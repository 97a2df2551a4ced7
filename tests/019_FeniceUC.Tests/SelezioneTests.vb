Imports System.Data.SqlClient
Imports TestSupport
Imports Xunit

Public Class SelezioneTests

    ''' <summary>
    ''' Runs the statements one after another on a single open connection with no transaction. If
    ''' one throws, the statements before it stay applied and the ones after it never run.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal ParamArray Comandi() As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each sql As String In Comandi
                Using cmd As New SqlCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Init_CaricaGliErogantiEIPercipientiDellErogante()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        ' Payee rows are deleted before their employers and inserted after them, so no payee row
        ' is ever left without its employer row. Rows from an earlier run are cleared first.
        Esegui(cs, "DELETE FROM Z_AnaDP WHERE CodErogante IN (801, 802)",
                   "DELETE FROM G_AnaErog WHERE CodErogante IN (801, 802)",
                   "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (801, 'ALFA')",
                   "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (802, 'BETA')",
                   "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (801, 12, 1, 'ROSSI', 'MARIO')",
                   "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (801, 345, 1, 'BIANCHI', 'ANNA')",
                   "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (802, 7, 1, 'VERDI', 'LUCA')")

        ' The control sits on a form that is shown, so its list boxes have handles and raise their
        ' selection events as they do on screen.
        Using f As New Form()
            Dim sel As New cnt_Selezione()
            f.Controls.Add(sel)
            f.Show()
            ' Init runs only after the form is shown. Every connection string it takes points at
            ' the same catalog.
            sel.Init(1, 0, True, cs, cs, cs)

            ' The inner list boxes are found by name anywhere in the control's child tree. Index 0
            ' throws if no control has that name.
            Dim eroganti As ListBox = CType(sel.Controls.Find("List1", True)(0), ListBox)
            Dim percipienti As ListBox = CType(sel.Controls.Find("List2", True)(0), ListBox)
            ' GetItemText gives the text each item shows, whatever object the list holds, so the
            ' checks below compare displayed text only.
            Dim testi As List(Of String) = (From i As Object In eroganti.Items Select eroganti.GetItemText(i)).ToList()
            Assert.Contains(testi, Function(t) t.Contains("801") AndAlso t.Contains("ALFA"))
            Assert.Contains(testi, Function(t) t.Contains("802") AndAlso t.Contains("BETA"))

            ' Selecting employer 801 in the first list loads its payees. ElencoErog then gives the
            ' bare code, and List2 holds only that employer's two payees, not the one of 802.
            eroganti.SetSelected(testi.FindIndex(Function(t) t.Contains("801")), True)
            Assert.Equal("801", sel.ElencoErog)
            Assert.Equal(2, percipienti.Items.Count)

            ' The index is looked up by surname, so the check does not depend on the order in
            ' which the payees are listed.
            Dim rossi As Integer = (From i As Object In percipienti.Items Select percipienti.GetItemText(i)).ToList().FindIndex(Function(t) t.Contains("ROSSI"))
            percipienti.SetSelected(rossi, True)
            ' ElencoPerc gives the employee code padded to five digits: 12 becomes 00012.
            Assert.Equal("00012", sel.ElencoPerc)
        End Using
    End Sub

    ' A caller hands on the employer and payee chosen before (011 frmSelezionaEroganti passes its list): both come
    ' back selected, the payees listed are that employer's.
    <Fact>
    Public Sub Init_RiproponeErogantiEPercipientiPassati()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        ' The same delete-then-insert order as above, with a single employer, 821, and two payees.
        Esegui(cs, "DELETE FROM Z_AnaDP WHERE CodErogante = 821",
                   "DELETE FROM G_AnaErog WHERE CodErogante = 821",
                   "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (821, 'GAMMA')",
                   "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (821, 12, 1, 'ROSSI', 'MARIO')",
                   "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd) VALUES (821, 345, 1, 'BIANCHI', 'ANNA')")

        Using f As New Form()
            Dim sel As New cnt_Selezione()
            f.Controls.Add(sel)
            f.Show()
            ' The last two arguments carry the employer list and the payee list in the same text
            ' forms that ElencoErog and ElencoPerc give back: a bare code, and a code padded to
            ' five digits.
            sel.Init(1, 0, True, cs, cs, cs, False, "821", "00345")

            Dim percipienti As ListBox = CType(sel.Controls.Find("List2", True)(0), ListBox)
            ' Both payees of 821 are listed, not only the one passed in.
            Assert.Equal(2, percipienti.Items.Count)
            Assert.Equal("00345", sel.ElencoPerc)
            ' The payee passed as 00345 is the item left selected in List2.
            Assert.Contains("BIANCHI", percipienti.GetItemText(percipienti.SelectedItem))
        End Using
    End Sub

    ' Certificates (cnt_Selezione_CU): the default employer is chosen and loaded at Init; two self-employed
    ' payees chosen give their two tax codes.
    <Fact>
    Public Sub SelezioneCU_DueAutonomiDannoIDueCodiciFiscali()
        Dim cs As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")
        ' Both MOD_CU rows belong to year 2024, type A and field AU000000; List3 is expected to
        ' show exactly these two.
        Esegui(cs, "DELETE FROM MOD_CU WHERE CodErogante = 831",
                   "DELETE FROM G_AnaErog WHERE CodErogante = 831",
                   "INSERT INTO G_AnaErog (CodErogante, Debr) VALUES (831, 'EPSILON')",
                   "INSERT INTO MOD_CU (Anno, CodErogante, Modulo, Campo, Bis, Tipo, CodFisc, Valore, Importa) VALUES (2024, 831, 1, 'AU000000', 0, 'A', 'RSSMRA80A01H501U', 'ROSSI MARIO', 0)",
                   "INSERT INTO MOD_CU (Anno, CodErogante, Modulo, Campo, Bis, Tipo, CodFisc, Valore, Importa) VALUES (2024, 831, 1, 'AU000000', 0, 'A', 'BNCNNA85B41F205X', 'BIANCHI ANNA', 0)")

        Using f As New Form()
            Dim sel As New cnt_Selezione_CU()
            f.Controls.Add(sel)
            f.Show()
            ' Employer 831 is passed as the first argument and the year as text. No list is
            ' clicked afterwards, so the self-employed list must already be filled by the end of
            ' Init.
            sel.Init(831, False, True, cs, cs, cs, "2024", -1)

            Dim autonomi As ListBox = CType(sel.Controls.Find("List3", True)(0), ListBox)
            Assert.Equal(2, autonomi.Items.Count)
            autonomi.SetSelected(0, True)
            autonomi.SetSelected(1, True)
            ' ElencoPercCertV joins the chosen tax codes with a comma and no spaces. The expected
            ' text puts them in alphabetical order, which is the reverse of the order they were
            ' inserted.
            Assert.Equal("BNCNNA85B41F205X,RSSMRA80A01H501U", sel.ElencoPercCertV)
        End Using
    End Sub

End Class
