Imports APWUtility.Utilità
Imports RenvoLin.UtilDatabase
''' <summary>
''' Reads and writes key/value rows in A_TBConf, optionally scoped by IDUtente. Each method uses the
''' caller's connection if one is passed, otherwise the one built from the constructor string.
''' </summary>
Public Class clsTbConf
    Private WithEvents rs As SqlClient.SqlDataReader
    Private GenConnection As SqlClient.SqlConnection
    Public Sub New(ByVal cs As String)

        Me.GenConnection = New SqlClient.SqlConnection(cs)

    End Sub
    ''' <summary>
    ''' With IDUtente 0 or less, only Chiave is filtered, so the first row for that key from any
    ''' user is returned. With IDUtente 3, " AND IDUtente = 3" is added.
    ''' </summary>
    Public Function GetValore(ByVal Chiave As String, _
                                        Optional ByVal IDUtente As Integer = 0, _
                                        Optional ByVal _default As String = "", _
                                        Optional ByVal cn As SqlClient.SqlConnection = Nothing) As String
        Dim Valore As String = ""
        Dim sSQL As String
        Try
            ' The Finally block closes cn even when the caller supplied it.
            If cn Is Nothing Then

                cn = GenConnection
            End If
            sSQL = "SELECT Valore FROM A_TBConf " & _
                        "WHERE Chiave = '" & MyInstr(Chiave) & "'"
            If IDUtente > 0 Then
                sSQL = sSQL & " AND IDUtente = " & IDUtente
            End If
            rs = Nothing
            EseguiSQLRS(sSQL, rs, cn)
            ' If no reader comes back, this returns "" rather than _default; the Finally block
            ' still runs.
            If rs Is Nothing Then Return Valore
            ' A missing row gives _default, and a row with a null Valore gives "".
            If rs.Read Then
                Valore = Nz(rs("valore"), "")
            Else
                Valore = _default
            End If
            rs.Close()
            cn.Close()
        Catch ex As Exception
            ' After the message, the function returns "" or whatever value was read before the
            ' error.
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure Valore of Modulo di classe clsConfigurazioni")
        Finally
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
        Return Valore
    End Function


    ''' <summary>
    ''' Writes a value by deleting and then inserting. With IDUtente 0, the delete removes the key
    ''' for every user, and one row is then inserted with IDUtente 0. The two statements run
    ''' separately, so if the insert throws, the old rows are already gone and the function returns
    ''' False.
    ''' </summary>
    Public Function SetValore(ByVal Chiave As String, _
                                        ByVal valore As String, _
                                        Optional ByVal IDUtente As Integer = 0, _
                                        Optional ByVal cn As SqlClient.SqlConnection = Nothing) As Boolean
        Dim sSQL As String
        Try
            If cn Is Nothing Then

                cn = GenConnection
            End If
            sSQL = "DELETE FROM A_TBConf " & _
                        "WHERE Chiave = '" & MyInstr(Chiave) & "'"
            If IDUtente > 0 Then
                sSQL = sSQL & " AND IDUtente = " & IDUtente
            End If
            EseguiSQL(sSQL, cn, True, "")
            sSQL = "INSERT INTO A_TBConf" & _
                        " (Chiave, Valore, IDUtente)" & _
                        " VALUES ('" & MyInstr(Chiave) & "', '" & MyInstr(valore) & "', " & IDUtente & ")"
            EseguiSQL(sSQL, cn, True, "")
            Return True
        Catch ex As Exception
            SetValore = False
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure Valore of Modulo di classe clsConfigurazioni")
        End Try

    End Function
    ''' <summary>
    ''' With IDUtente 0, the key is deleted for all users. Returns True unless EseguiSQL throws.
    ''' </summary>
    Public Function DeleteValore(ByVal Chiave As String, _
                                         Optional ByVal IDUtente As Int64 = 0, _
                                         Optional ByVal cn As SqlClient.SqlConnection = Nothing) As Boolean
        Dim sSQL As String
        Try
            If cn Is Nothing Then

                cn = GenConnection
            End If


            sSQL = " DELETE FROM A_TBConf" & _
                          " WHERE Chiave = '" & MyInstr(Chiave) & "'"
            If IDUtente > 0 Then
                sSQL = sSQL & " AND IDUtente = " & IDUtente
            End If
            EseguiSQL(sSQL, cn, True, "")
            Return True
        Catch ex As Exception
            DeleteValore = False
            MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure DeleteValore of Modulo di classe clsConfigurazioni")
        End Try
    End Function
    Private Sub Class_Terminate()
        rs.Close()
        rs = Nothing
    End Sub
End Class
