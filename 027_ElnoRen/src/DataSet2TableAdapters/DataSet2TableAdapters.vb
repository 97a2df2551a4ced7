' The table adapters of DataSet2 that the pickers fill (their designer code is lost): the employers
' within the user's range, the field schemes of Z_CampiPerSchemi (editable), the archived producers and
' recipients of D_Archiviazione, the cost centres and the document types.
Imports System.Data.SqlClient

Namespace DataSet2TableAdapters

    Public Class G_AnaErogTableAdapter
        Inherits TableAdapterBase

        ' The employers of the user's range (A_Utenti ErogAbilitatiDal/Al); a user with no row or a
        ' zero limit sees them all.
        Private Const Seleziona As String = "SELECT CodErogante, REPLICATE('0', 3 - LEN(CAST(CodErogante AS nvarchar))) + CAST(CodErogante AS nvarchar) AS CodErog, {0} AS CoNo, PiCf AS Picf, ISNULL(Rags, '') AS RagSoc" &
            " FROM G_AnaErog g WHERE NOT EXISTS (SELECT 1 FROM APWGEN..A_Utenti u WHERE u.IDUtente = @IDUtente AND ISNULL(u.ErogAbilitatiDal, 0) <> 0 AND ISNULL(u.ErogAbilitatiAl, 0) <> 0" &
            " AND (g.CodErogante < u.ErogAbilitatiDal OR g.CodErogante > u.ErogAbilitatiAl)) ORDER BY {1}"
        ''' <summary>
        ''' Codice repeats the three-digit padding used in Seleziona's CodErog. The range test is
        ''' inclusive: with Dal 10 and Al 20, code 5 is excluded while 10 and 20 are kept. A_Utenti
        ''' is read from the APWGEN database.
        ''' </summary>
        Private Const Codice As String = "REPLICATE('0', 3 - LEN(CAST(CodErogante AS nvarchar))) + CAST(CodErogante AS nvarchar)"

        Public Function FillByNumerico(ByVal dataTable As DataSet2.G_AnaErogDataTable, ByVal IDUtente As Integer) As Integer
            ' String.Format fills slot {0} with the CoNo label "007 - name" and slot {1} with the
            ' sort column, here CodErogante.
            Return Riempi(dataTable, String.Format(Seleziona, Codice & " + ' - ' + ISNULL(Rags, '')", "CodErogante"), New SqlParameter("@IDUtente", IDUtente))
        End Function

        Public Function FillByAlfabetico(ByVal dataTable As DataSet2.G_AnaErogDataTable, ByVal IDUtente As Integer) As Integer
            ' The label is "name - 007" and rows are sorted by that label, so by name and then
            ' code.
            Return Riempi(dataTable, String.Format(Seleziona, "ISNULL(Rags, '') + ' - ' + " & Codice, "CoNo"), New SqlParameter("@IDUtente", IDUtente))
        End Function
    End Class

    Public Class Z_CampiPerSchemiTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The text ends in "ORDER BY " for the callers to complete. DescrSchema reads "3 -
        ''' Descrizione", with a NULL Descrizione taken as empty.
        ''' </summary>
        Private Const Seleziona As String = "SELECT CodErogante, IDSchema, Descrizione, Note, CAST(IDSchema AS nvarchar) + ' - ' + ISNULL(Descrizione, '') AS DescrSchema FROM Z_CampiPerSchemi WHERE CodErogante = @CodErogante ORDER BY "

        Public Function FillNumerico(ByVal dataTable As DataSet2.Z_CampiPerSchemiDataTable, ByVal CodErogante As Integer) As Integer
            Return Riempi(dataTable, Seleziona & "IDSchema", New SqlParameter("@CodErogante", CodErogante))
        End Function

        Public Function FillAlfabetico(ByVal dataTable As DataSet2.Z_CampiPerSchemiDataTable, ByVal CodErogante As Integer) As Integer
            ' Ties on Descrizione fall back to IDSchema.
            Return Riempi(dataTable, Seleziona & "Descrizione, IDSchema", New SqlParameter("@CodErogante", CodErogante))
        End Function

        ''' <summary>Writes the added, changed and deleted schemes back to Z_CampiPerSchemi.</summary>
        Public Function Update(ByVal dataTable As DataSet2.Z_CampiPerSchemiDataTable) As Integer
            ' SqlDataAdapter.Update sends each Added row through InsertCommand, each Modified row
            ' through UpdateCommand and each Deleted row through DeleteCommand. It returns the
            ' number of rows affected.
            Using da As New SqlDataAdapter()
                da.InsertCommand = Comando("INSERT INTO Z_CampiPerSchemi (CodErogante, IDSchema, Descrizione, Note) VALUES (@CodErogante, @IDSchema, @Descrizione, @Note)", DataRowVersion.Current)
                ' The key parameters read the Original version, so a row whose CodErogante or
                ' IDSchema was edited is still found by its old key. The UPDATE itself never
                ' changes the key columns.
                da.UpdateCommand = Comando("UPDATE Z_CampiPerSchemi SET Descrizione = @Descrizione, Note = @Note WHERE CodErogante = @CodErogante AND IDSchema = @IDSchema", DataRowVersion.Original)
                da.DeleteCommand = Comando("DELETE FROM Z_CampiPerSchemi WHERE CodErogante = @CodErogante AND IDSchema = @IDSchema", DataRowVersion.Original)
                Return da.Update(dataTable)
            End Using
        End Function

        ''' <summary>
        ''' Each parameter is bound to its source column, so the adapter fills it from every row.
        ''' Only the two key parameters take the version passed in. Descrizione and Note keep the
        ''' default Current version and are limited to 255 characters.
        ''' </summary>
        Private Function Comando(ByVal sql As String, ByVal chiave As DataRowVersion) As SqlCommand
            Dim cmd As New SqlCommand(sql, Connection)
            cmd.Parameters.Add("@CodErogante", SqlDbType.Int, 0, "CodErogante").SourceVersion = chiave
            cmd.Parameters.Add("@IDSchema", SqlDbType.Int, 0, "IDSchema").SourceVersion = chiave
            cmd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255, "Descrizione")
            cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 255, "Note")
            Return cmd
        End Function
    End Class

    Public Class D_ArchiviazioneTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSet2.D_ArchiviazioneDataTable) As Integer
            ' Each distinct Rags and PiCf pair gives one row. This list has no blank row.
            Return Riempi(dataTable, "SELECT DISTINCT Rags, PiCf FROM D_Archiviazione ORDER BY Rags")
        End Function
    End Class

    Public Class D_ArchiviazionePTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The text ends in "WHERE" so callers add the condition. Cono reads "Cogd Nomd - Cofi",
        ''' with NULL parts taken as empty. DISTINCT works over all four columns.
        ''' </summary>
        Private Const Seleziona As String = "SELECT DISTINCT Cogd, ISNULL(Cogd, '') + ' ' + ISNULL(Nomd, '') + ' - ' + ISNULL(Cofi, '') AS Cono, Nomd, Cofi FROM D_Archiviazione WHERE "

        ''' <summary>The recipients archived for the producer with tax code Erog.</summary>
        Public Function Fill(ByVal dataTable As DataSet2.D_ArchiviazionePDataTable, ByVal Erog As String) As Integer
            ' Erog is matched against PiCf, and rows with no Cofi are left out.
            Return Riempi(dataTable, Seleziona & "PiCf = @PiCf AND Cofi IS NOT NULL ORDER BY Cono", New SqlParameter("@PiCf", Erog))
        End Function

        ''' <summary>No rows: only the table's layout.</summary>
        Public Function FillVoid(ByVal dataTable As DataSet2.D_ArchiviazionePDataTable) As Integer
            ' This shares Seleziona, so the empty table has exactly the columns that Fill returns.
            Return Riempi(dataTable, Seleziona & "1 = 2")
        End Function
    End Class

    Public Class Z_TabCentriCostoTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Slot {0} is the DescrCent label and slot {1} is the sort. CodCent pads IDCent to three
        ''' digits, so 5 becomes '005'.
        ''' </summary>
        Private Const Seleziona As String = "SELECT REPLICATE('0', 3 - LEN(CAST(IDCent AS nvarchar))) + CAST(IDCent AS nvarchar) AS CodCent, {0} AS DescrCent, IDCent, Decc FROM Z_TabCentriCosto WHERE CodErogante = @CodErogante ORDER BY {1}"
        Private Const Codice As String = "REPLICATE('0', 3 - LEN(CAST(IDCent AS nvarchar))) + CAST(IDCent AS nvarchar)"

        Public Function FillNumerico(ByVal dataTable As DataSet2.Z_TabCentriCostoDataTable, ByVal CodErogante As Integer) As Integer
            ' The label is "005 - Decc" and rows are sorted by IDCent.
            Return Riempi(dataTable, String.Format(Seleziona, Codice & " + ' - ' + ISNULL(Decc, '')", "IDCent"), New SqlParameter("@CodErogante", CodErogante))
        End Function

        Public Function FillAlfabetico(ByVal dataTable As DataSet2.Z_TabCentriCostoDataTable, ByVal CodErogante As Integer) As Integer
            ' The label is "Decc - 005" and rows are sorted by Decc, then IDCent.
            Return Riempi(dataTable, String.Format(Seleziona, "ISNULL(Decc, '') + ' - ' + " & Codice, "Decc, IDCent"), New SqlParameter("@CodErogante", CodErogante))
        End Function
    End Class

    Public Class T_TipiDocumentoTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As DataSet2.T_TipiDocumentoDataTable) As Integer
            ' This adapter takes no parameter and adds no blank row; types follow IDTipo.
            Return Riempi(dataTable, "SELECT IDTipo, Tipo FROM T_TipiDocumento ORDER BY IDTipo")
        End Function
    End Class

End Namespace
