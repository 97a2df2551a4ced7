' Shared helpers for database access. Nz replaces Nothing and DBNull with a default, MyInstr
' doubles single quotes in text placed inside SQL literals, and EseguiSQLRS opens a connection and
' hands back a reader. GetValore combines them to read one value from the A_TBConf configuration
' table.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Module mdlUtility
    Public Function Nz(ByVal a As Object, Optional ByVal b As Object = "", Optional ByVal Trim As Boolean = True) As Object

        ' Example: Nz(DBNull.Value, "") returns ""; Nz("  ab ") returns "ab", because strings,
        ' including a returned default, are trimmed when Trim is True.
        If Not (IsNothing(a)) And Not (System.DBNull.Value.Equals(a)) Then
            Nz = a
        Else
            Nz = b
        End If
        If Trim = True Then
            If TypeOf (Nz) Is String Then Nz = Nz.ToString.Trim
        End If
    End Function

    Public Function MyInstr(ByVal s As String) As String

        '' mi controlla l'apice singolo all'interno della select
        Dim s_ As String = ""
        Dim estraiPosizione As String

        If (System.DBNull.Value.Equals(s)) = False Then
            s_ = s
            ' Scans from the end toward the start, so each inserted quote lies beyond the next
            ' search range. Example: l'a becomes l''a.
            estraiPosizione = InStrRev(s_, "'")
            Do Until estraiPosizione = 0
                s_ = Left(s_, estraiPosizione - 1) & "'" & Mid(s_, estraiPosizione)
                estraiPosizione = (estraiPosizione) - 1
                estraiPosizione = InStrRev(Left(s_, estraiPosizione), "'")
            Loop
        End If
        MyInstr = s_

    End Function

    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader, ByVal cn As SqlConnection)
        Try
            ' Any open connection is closed first, so callers must have finished with a reader
            ' from an earlier call on the same connection.
            If (cn.State <> ConnectionState.Closed) Then cn.Close()
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            Else
                Throw New Exception()
            End If
            Dim cmd As SqlCommand = cn.CreateCommand
            cmd.CommandText = stSQL
            ' The reader is returned through the ByRef argument; on error rs keeps its previous
            ' value, which is Nothing for callers that initialise it that way.
            rs = cmd.ExecuteReader

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Public Function GetValore(ByVal ConnectionString As String, ByVal Chiave As String, Optional ByVal IDUtente As Integer = 0, Optional ByVal _default As String = "") As String


        ' se trova la chiave per il valore richiesto, ritorna il relativo valore
        ' altrimenti ritorna il valore di default passato come parametro


        Dim rs As SqlDataReader = Nothing
        Dim stSql As String = ""
        Dim valore As String = ""
        Dim cn As New SqlConnection(ConnectionString)
        Try
            cn.Open()

            stSql = "SELECT Valore FROM APWGEN..A_TBConf WHERE Chiave = '" & MyInstr(Chiave) & "'"
            ' An IDUtente of 0 or less reads the value without filtering by user.
            If IDUtente > 0 Then stSql &= " AND IDUtente = " & IDUtente
            EseguiSQLRS(stSql, rs, cn)
            If rs Is Nothing Then Return valore
            ' A missing row gives _default; a row whose Valore is NULL gives an empty string
            ' instead.
            If rs.Read Then
                valore = Nz(rs("valore"))
            Else
                valore = _default
            End If
            rs.Close()
            cn.Close()

        Catch ex As Exception
            MsgBox("Error " & Err.Number & " (" & Err.Description & ")" & " in procedure Valore of " & "Modulo di classe clsConfigurazioni")
        Finally
            ' Finally also runs after the early Return above.
            If rs IsNot Nothing Then rs.Close()
            cn.Close()
        End Try
        GetValore = valore

    End Function

End Module
