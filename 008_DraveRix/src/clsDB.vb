' Runs read-only queries: whether a database name is listed, the size of the historical database,
' and the row counts of two tables. Each method opens its own context from a caller-supplied
' connection string. Every method swallows all exceptions and returns its starting value (False,
' empty string or zero), so a failure looks the same as an absent or empty result.
Imports Microsoft.EntityFrameworkCore
Public Class clsDB
    Public Function PresenzaDB(DBName As String, ConnStringGEN As String) As Boolean
        Dim isPresente As Boolean = False
        Try
            Using Entities As New EvmeLin.APWGENContext(ConnStringGEN)
                ' ToList loads the whole view before Any runs, so names are matched in memory, not
                ' in SQL.
                isPresente = Entities.VwListaDBs.ToList().Any(Function(x) x.DBName = DBName)
            End Using

        Catch ex As Exception

        End Try
        Return isPresente
    End Function

    Public Function DatabaseStoricoSize(ConnStringSto As String) As String
        Dim Sql As String
        Dim Size As String = String.Empty
        Try
            Using Entities As New MiriMex.ApwstoricoContext(ConnStringSto)
                Dim Cn = Entities.Database.GetDbConnection()
                ' The context may already hold the connection open, so it is opened only when it
                ' is not; opening an open connection would throw.
                If Cn.State <> ConnectionState.Open Then
                    Cn.Open()
                End If
                Using Cmd = Cn.CreateCommand()
                    Sql = "sp_spaceused"
                    Cmd.CommandText = Sql
                    Cmd.CommandType = CommandType.StoredProcedure
                    Using reader = Cmd.ExecuteReader()
                        ' Only the first row of the first result set is read; with no arguments,
                        ' sp_spaceused returns database_size there as text, so it is passed
                        ' through unchanged.
                        If reader.Read Then
                            Size = reader("database_size").ToString
                        End If

                    End Using
                End Using
            End Using

        Catch ex As Exception

        End Try
        Return Size
    End Function

    Public Function NumeroEroganti(ConnString As String) As Integer
        Dim Tot As Integer = 0
        Try
            Using Entities As New SyriVio.APWCORRENTEContext(ConnString)


                Tot = Entities.GAnaErogs.Count

            End Using
        Catch ex As Exception

        End Try

        Return Tot
    End Function

    Public Function NumeroPercipienti(ConnString As String) As Integer
        Dim Tot As Integer = 0
        Try
            Using Entities As New SyriVio.APWCORRENTEContext(ConnString)


                Tot = Entities.ZAnaDps.Count

            End Using
        Catch ex As Exception

        End Try

        Return Tot
    End Function
End Class
