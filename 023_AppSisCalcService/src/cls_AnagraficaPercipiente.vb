''' <summary>
''' Loads the employee records of one employer from the Z_AnaDP table. CaricaDati empties the public
''' list L_AnaDP, runs a parameterized query filtered by employer code, and fills one T_AnaDP per
''' row. Each text column goes through APWUtility.Nz with "" as the fallback and trimming on. Errors
''' are not thrown: the message goes to ListaErrori, and the list comes back holding only the rows
''' read before the failure. The caller gets the field itself, so the next call to CaricaDati clears
''' the list the caller is holding.
''' </summary>
Public Class cls_AnagraficaPercipiente

    Structure T_AnaDP
        Dim Percipiente As Integer
        Dim CCon As String
        Dim CNEL As String
        Dim s46 As String
        Dim s47 As String
        Dim s48 As String
        Dim s49 As String
        Dim s50 As String
        Dim s51 As String
        Dim s52 As String
        Dim s54 As String
        Dim s55 As String
        Dim s56 As String
        Dim s58 As String
        Dim s60 As String
        Dim s61 As String
        Dim s69 As String
        Dim s70 As String
        Dim s71 As String
    End Structure

    ''' <summary>
    ''' This one instance is reused and returned by every CaricaDati call, so any reference a caller
    ''' keeps changes on the next load.
    ''' </summary>
    Public L_AnaDP As List(Of T_AnaDP) =
        New List(Of T_AnaDP)

    ''' <summary>
    ''' Loads the employees (Z_AnaDP) of one employer from the current archive into L_AnaDP.
    ''' </summary>
    Public Function CaricaDati(ByVal CodErogante As Int32) As List(Of T_AnaDP)

        ' T_AnaDP is a structure, so each Add stores a copy, and reusing this one variable across
        ' rows does not make the list entries share data.
        Dim aDP As T_AnaDP
        Dim rsDP As SqlClient.SqlDataReader = Nothing

        Try
            ' The list is cleared first so that it holds only this employer's rows, even when an
            ' earlier call loaded another employer.
            L_AnaDP.Clear()
            Dim cmd As SqlClient.SqlCommand = GlobEro.CreateCommand
            ' The employer code is passed as a parameter and never pasted into the SQL text.
            cmd.Parameters.AddWithValue("@CodErogante", CodErogante)
            EseguiSQLRS("SELECT * FROM Z_AnaDP WHERE CodErogante = @CodErogante", rsDP, cmd)
            While rsDP.Read()
                aDP.Percipiente = rsDP("CodDipendente")
                aDP.CCon = APWUtility.Nz(rsDP("CCon"), "", True)
                aDP.CNEL = APWUtility.Nz(rsDP("CNEL"), "", True)
                aDP.s46 = APWUtility.Nz(rsDP("s46"), "", True)
                aDP.s47 = APWUtility.Nz(rsDP("s47"), "", True)
                aDP.s48 = APWUtility.Nz(rsDP("s48"), "", True)
                aDP.s49 = APWUtility.Nz(rsDP("s49"), "", True)
                aDP.s50 = APWUtility.Nz(rsDP("s50"), "", True)
                aDP.s51 = APWUtility.Nz(rsDP("s51"), "", True)
                aDP.s52 = APWUtility.Nz(rsDP("s52"), "", True)
                aDP.s54 = APWUtility.Nz(rsDP("s54"), "", True)
                aDP.s55 = APWUtility.Nz(rsDP("s55"), "", True)
                aDP.s56 = APWUtility.Nz(rsDP("s56"), "", True)
                aDP.s58 = APWUtility.Nz(rsDP("s58"), "", True)
                aDP.s60 = APWUtility.Nz(rsDP("s60"), "", True)
                aDP.s61 = APWUtility.Nz(rsDP("s61"), "", True)
                aDP.s69 = APWUtility.Nz(rsDP("s69"), "", True)
                aDP.s70 = APWUtility.Nz(rsDP("s70"), "", True)
                aDP.s71 = APWUtility.Nz(rsDP("s71"), "", True)
                L_AnaDP.Add(aDP)
            End While
            rsDP.Close()
        Catch ex As Exception
            ' The error is recorded with the method's name and is not rethrown, so the caller must
            ' check ListaErrori to tell a failed load from an employer with no employees.
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_AnagraficaPercipiente")
        End Try

        ' The return value is the L_AnaDP field itself, not a copy.
        Return L_AnaDP

    End Function

End Class
