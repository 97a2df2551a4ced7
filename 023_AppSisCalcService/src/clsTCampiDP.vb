' Loads every row of T_CampiDP into an in-memory list of field descriptors, one TCampiDP per row.
' CaricaDati reads the rows through a data reader and derives each descriptor's query-builder type
' from its stored code with TrascodificaTipo.
Imports System.Data.SqlClient
Imports APWUtility

Public Class clsTCampiDP
    Public lCampiDP As List(Of TCampiDP)

    Public Class TCampiDP
        Public IDDP As Integer
        Public Deco As String
        Public Campo As String
        Public TipoDP As String 'Tipo per Querybuilder DP
        Public Tipo As String 'tipo come memorizzato in tabella
        Public Lung As Integer
        Public Note As String
        Public DisattivaSelettivo As Boolean
    End Class

    Public Sub New()
        lCampiDP = New List(Of TCampiDP)
    End Sub

    Public Sub CaricaDati()
        Dim rs1 As SqlDataReader
        Dim CP As TCampiDP
        rs1 = Nothing

        ' Any failure is swallowed. The list keeps the rows read before it, and the reader is
        ' closed.
        Try
            ' Rows are appended without clearing lCampiDP first, so a second call adds a second
            ' copy of the table.
            EseguiSQLRS("SELECT * FROM T_CampiDP", rs1, GlobGen.CreateCommand())

            Do While rs1.Read
                CP = New TCampiDP
                With CP
                    ' IDDP is read with no default, so a null value ends the load at that row
                    ' through the Catch.
                    .IDDP = rs1.Item("IDDP")
                    .Deco = Nz(rs1.Item("Deco"), "", True)
                    .Campo = Nz(rs1.Item("Campo"), "", True)
                    .Tipo = Nz(rs1.Item("Tipo"), "", True)
                    .TipoDP = TrascodificaTipo(.Tipo)
                    .Lung = Nz(rs1.Item("Lung"), 0, True)
                    .Note = Nz(rs1.Item("Note"), "", True)
                    .DisattivaSelettivo = Nz(rs1.Item("DisattivaSelettivo"), False, True)
                End With
                lCampiDP.Add(CP)
            Loop
            rs1.Close()

        Catch ex As Exception

        Finally
            ' This covers the case where Read or a conversion throws, so the reader is not left
            ' open.
            If rs1 IsNot Nothing AndAlso Not rs1.IsClosed Then rs1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' SX gives C, DT gives D, and any unlisted code, empty included, gives an empty string.
    ''' </summary>
    Private Function TrascodificaTipo(ByVal Tipo As String) As String
        TrascodificaTipo = String.Empty

        Select Case Tipo
            Case "TX", "TM", "SX", "SN", "CF"
                TrascodificaTipo = "C"
            Case "DT"
                TrascodificaTipo = "D"
            Case "TN"
                TrascodificaTipo = "N"
        End Select
    End Function
End Class
