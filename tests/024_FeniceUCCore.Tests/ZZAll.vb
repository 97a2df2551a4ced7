Imports System.Data.SqlClient
Imports Xunit
Public Class ZZAll
    <Fact>
    Public Sub Tutte()
        Dim cs As String = TestSupport.SqlStandIn.Shared.ConnectionString("APWGEN")
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each q As String In {"INSERT INTO T_TabGlaAssObb VALUES ('001','A')", "INSERT INTO T_TabCausaCong VALUES (1,'A')", "INSERT INTO T_TabGlaCodAtt VALUES ('01','A',1)",
                             "INSERT INTO T_TabEmensCodAtt VALUES ('01','A')", "INSERT INTO T_TabEmensCodCert VALUES ('001','A')", "INSERT INTO CO_LIVELLOSTUDIO VALUES (1,'A')",
                             "INSERT INTO T_TabQualificaProfessionale VALUES ('1.1','A','02/04/2025','')", "INSERT INTO T_TabStatoCivile VALUES (1,'A')",
                             "INSERT INTO CO_TIPO_AUTORIZZAZIONE VALUES ('A','PERMESSO')", "INSERT INTO T_TabEmensTipoRapp VALUES ('01','A',1)"}
                Using cmd As New SqlCommand(q, cn) : cmd.ExecuteNonQuery() : End Using
            Next
        End Using
        Dim res As New List(Of String)
        Using f As New Form()
            For Each c As Control In New Control() {New ucListaAssObbGla, New ucListaCausaCong, New ucListaCodAttGla, New ucListaCodAttUniEMENS, New ucListaCodCert, New ucListaLivelliIstruzione, New ucListaQualificheProfessionali, New ucListaStatiCivili, New ucListaTipoAutorizzazione, New ucListaTipoRapporto}
                f.Controls.Add(c)
                Try
                    CObj(c).Init(cs)
                Catch ex As Exception
                    res.Add(c.GetType().Name & " EXC " & ex.Message)
                End Try
                Dim cmb = c.Controls.Cast(Of Control).First(Function(x) TypeOf x Is ComboBox)
                res.Add(c.GetType().Name & " " & CType(cmb, ComboBox).Items.Count)
            Next
        End Using
        IO.File.WriteAllText("/tmp/fenice_rt/all.txt", String.Join(vbLf, res))
    End Sub
End Class
