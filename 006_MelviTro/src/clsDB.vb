' Queries several SQL Server databases through Entity Framework contexts built from
' caller-supplied connection strings: whether a name is in a database list view, how big a
' historical database is, and row counts of two tables in a current database. Each method opens
' and disposes its own context. Each method catches every exception and returns its default value
' (False, empty string or zero), so a failure looks the same as an absent or empty result.
Imports SyriVio
Imports EvmeLin
Imports MiriMex
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore


Public Class clsDB


    Public Function PresenzaDB(DBName As String, ConnStringGEN As String) As Boolean
        Dim Presente As Boolean = False

        Try
            Using ctx As APWGENContext = New APWGENContext(ConnStringGEN)
                ' ToList pulls every matching row into memory before Any checks for at least one.
                Presente = ctx.VwListaDBs.
                      Where(Function(x) x.DBName.Equals(DBName)).ToList().Any()
            End Using

        Catch ex As Exception

        End Try

        Return Presente
    End Function

    Public Function DatabaseStoricoSize(ConnStringSto As String) As String
        Dim dbSize As String = String.Empty

        Try
            Using ctx As APWStoricoContext = New APWStoricoContext(ConnStringSto)
                Dim conn = ctx.Database.GetDbConnection()
                ' The reader below needs an open connection, and it is opened only if Entity
                ' Framework has not already opened it.
                If conn.State <> ConnectionState.Open Then conn.Open()
                Using cmd = conn.CreateCommand()
                    cmd.CommandText = "sp_spaceused"
                    cmd.CommandType = CommandType.StoredProcedure
                    Using reader = cmd.ExecuteReader()
                        ' With no arguments, sp_spaceused's first result set describes the whole
                        ' database, and only its first row's database_size text is kept.
                        If reader.Read() Then
                            dbSize = reader("database_size").ToString()
                        End If
                    End Using
                End Using
            End Using

        Catch ex As Exception

        End Try

        Return dbSize
    End Function

    Public Function NumeroEroganti(ConnString As String) As Integer
        Dim eroganti As Integer = 0

        Try
            Using ctx As APWCORRENTEContext = New APWCORRENTEContext(ConnString)
                eroganti = ctx.GAnaErogs.Count()
            End Using

        Catch ex As Exception

        End Try

        Return eroganti
    End Function

    Public Function NumeroPercipienti(ConnString As String) As Integer
        Dim percipienti As Integer = 0

        Try
            Using ctx As APWCORRENTEContext = New APWCORRENTEContext(ConnString)
                percipienti = ctx.ZAnaDps.Count()
            End Using

        Catch ex As Exception

        End Try

        Return percipienti
    End Function


End Class
