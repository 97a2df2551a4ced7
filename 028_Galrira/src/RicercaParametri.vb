Imports System.Data.SqlClient

''' <summary>
''' Ricerca Parametri: lists the voci of the employer whose lines use a parameter (e.g. DP(12) as target or
''' operand), or whose header sets the totalizzatori chosen in RicercaSuTestate. The ribbon's Elenco Testate and
''' Dettaglio Voci buttons print the listed voci (getVoci); Chiudi closes it.
''' </summary>
Public Class RicercaParametri

    Public Sub chiudi()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The listed voci as "1, 25, 300" for an IN (...) list, or "" when the list is empty.
    ''' </summary>
    Public Function getVoci() As String
        Dim voci As New List(Of String)
        For Each r As DataGridViewRow In dgvVoci.Rows
            voci.Add(CStr(r.Cells("Covo").Value))
        Next
        Return String.Join(", ", voci)
    End Function

    Private Sub btnCerca_Click(sender As Object, e As EventArgs) Handles btnCerca.Click
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(txtParametro.Text.Trim, "^([A-Z]{2})\(""?([^)""]+)""?\)$")
        If Not m.Success Then
            MsgBox("Indicare il parametro come tabella(indice), ad esempio DP(12)", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim cmd As New SqlCommand("SELECT DISTINCT T.Covo, T.Devo FROM Z_SCaTe T INNER JOIN Z_SCaRi R ON R.CodErogante = T.CodErogante AND R.CoVo = T.Covo " &
            "WHERE T.CodErogante = @CodErogante AND ((R.DePa = @Tabella AND R.Dein = @Indice) OR (R.OpP1 = @Tabella AND R.OpI1 = @Indice) OR (R.OpP2 = @Tabella AND R.OpI2 = @Indice)) ORDER BY T.Covo")
        cmd.Parameters.AddWithValue("@Tabella", m.Groups(1).Value)
        cmd.Parameters.AddWithValue("@Indice", m.Groups(2).Value)
        Carica(cmd)
    End Sub

    Private Sub btnTotalizzatori_Click(sender As Object, e As EventArgs) Handles btnTotalizzatori.Click
        Dim f As New RicercaSuTestate
        AddHandler f.E_Totalizzatori, AddressOf RicercaTotalizzatori
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' strData holds the " AND D2nn = '+'" clauses that RicercaSuTestate builds from its combo boxes.
    ''' </summary>
    Private Sub RicercaTotalizzatori(ByVal strData As String)
        Carica(New SqlCommand("SELECT Covo, Devo FROM Z_SCaTe WHERE CodErogante = @CodErogante" & strData & " ORDER BY Covo"))
    End Sub

    Private Sub Carica(ByVal cmd As SqlCommand)
        Try
            cmd.Parameters.AddWithValue("@CodErogante", SistemaElaborazioneStart.CodE)
            Dim dt As New DataTable
            Using cn As New SqlConnection(GlobConnString)
                cmd.Connection = cn
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            dgvVoci.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message & " RicercaParametri - Carica", MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
