' Looks up configuration values by key in A_TBConf, optionally narrowed to one user, through a
' reader held in a class field that is closed after each lookup.
Imports System.Data.SqlClient
Imports APWUtility
Public Class clsConfigurazioni
    Private rs As SqlDataReader

    Public Function GetValore(ByVal Chiave As String, Optional ByVal IDUtente As Integer = 0, Optional ByVal predefinito As String = "", Optional ByVal cn As SqlConnection = Nothing) As String
        GetValore = ""
        Dim strSQL As String = ""

        Try
            If cn Is Nothing Then
                cn = GlobGen
            End If
            ' Single quotes in the key are doubled so the text stays inside the literal, turning
            ' l'anno into l''anno. With IDUtente 0 or less no user filter is added, and the first
            ' row returned for the key is used.
            strSQL = "SELECT Valore FROM A_TBConf WHERE Chiave = '" & Replace(Chiave, "'", "''") & "'"
            If IDUtente > 0 Then
                strSQL = strSQL & " AND IDUtente = " & IDUtente
            End If
            EseguiSQLRS(strSQL, rs, cn.CreateCommand)
            If rs.Read Then
                GetValore = Nz(rs.Item("valore"), "", True)
            Else
                ' predefinito is returned only when no row matches; after an exception the result
                ' stays the empty string.
                GetValore = predefinito
            End If
        Catch ex As Exception
            RegistraErrore("GetValore - Chiave:" & Chiave & " - IDUtente:" & IDUtente & " - predefinito:" & predefinito, "clsConfigurazioni")
        Finally
            If Not IsNothing(rs) Then
                If Not rs.IsClosed Then rs.Close()
            End If
        End Try
    End Function


    Private Sub Class_Terminate()
        Try
            If Not IsNothing(rs) Then
                If Not rs.IsClosed Then rs.Close()
            End If
            rs = Nothing
        Catch ex As Exception
            RegistraErrore("Class_Terminate", "clsConfigurazioni")
        End Try
    End Sub


End Class
