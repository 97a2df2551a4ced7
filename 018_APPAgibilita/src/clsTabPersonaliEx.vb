Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase
Imports APWUtility.Utilità

''' <summary>
''' Builds SQL text for the Z_TabPersonaliEx table, always filtered by CodErogante. It then either
''' runs the text through CreaRecordset to get a reader, or executes it directly through EseguiSQL
''' on mdlMain.GlobConnString. SalvaDati writes one grid row per call under an IDTab, and
''' EliminaSchema removes every row for a CodErogante and IDTab pair. Errors are shown in a message
''' box rather than raised, so callers get Nothing or False back instead of an exception.
''' </summary>
Public Class clsTabPersonaliEx

    ''' <summary>
    ''' Ordinamento 0 sorts by Riga and 1 sorts by DP, while any other value adds no ORDER BY. For
    ''' CodErogante 5, IDTab 3 and Ordinamento 1 the text becomes "SELECT * FROM Z_TabPersonaliEx
    ''' WHERE CodErogante = 5 AND IDTab = 3 ORDER BY DP ASC".
    ''' </summary>
    Public Function CaricaDati(ByVal CodErogante As Integer, ByVal IDTab As Integer, _
                           Optional ByVal Ordinamento As Integer = 0) As SqlDataReader
        Dim strSQL As String = ""

        Try
            strSQL = "SELECT * FROM Z_TabPersonaliEx"
            strSQL = strSQL & " WHERE CodErogante = " & CodErogante
            strSQL = strSQL & " AND IDTab = " & IDTab
            ' - Ordinamento
            Select Case Ordinamento
                Case 0  'Riga
                    strSQL = strSQL & " ORDER BY Riga ASC"
                Case 1  'Descrizione
                    strSQL = strSQL & " ORDER BY DP ASC"
            End Select

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaDati of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
        End Try

        Return CreaRecordset(strSQL)
    End Function

    ''' <summary>
    ''' WHERE is joined after " AND ", so it must be a bare condition without the keyword, and
    ''' ORDERBY is placed after " ORDER BY ". Empty strings leave those clauses out, so a call with
    ''' only CodErogante returns every row for it in no set order.
    ''' </summary>
    Public Function CaricaDati(ByVal CodErogante As Integer, Optional ByVal WHERE As String = "", _
                               Optional ByVal ORDERBY As String = "") As SqlDataReader
        Dim strSQL As String = Nothing

        Try
            strSQL = "SELECT * FROM Z_TabPersonaliEx"

            strSQL = strSQL & " WHERE CodErogante = " & CodErogante
            If WHERE <> "" Then
                strSQL = strSQL & " AND " & WHERE
            End If
            ' - Ordinamento
            If ORDERBY <> "" Then
                strSQL = strSQL & " ORDER BY " & ORDERBY
            End If

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaDati of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
        End Try

        Return CreaRecordset(strSQL)
    End Function
    ''' <summary>
    ''' The grid row must have Numero, ChiaveXLS and DP columns. Numero and DP go into the text
    ''' unquoted, so they must render as numbers, while NomeSchema and ChiaveXLS pass through
    ''' MyInstr and are wrapped in single quotes.
    ''' </summary>
    Public Sub SalvaDati(ByVal r As C1.Win.C1FlexGrid.Row, ByVal CodErogante As Integer, _
                         ByVal CodiceSchema As Integer, ByVal NomeSchema As String)
        Try
            EseguiSQL("INSERT INTO Z_TabPersonaliEx " & _
                      "(CodErogante, IDTab, Riga, Tito, Descri, DP) " & _
                      "VALUES (" & CodErogante & ", " & CodiceSchema & ", " & _
                      r.Item("Numero") & ", '" & MyInstr(NomeSchema) & "', " & _
                      "'" & MyInstr(r.Item("ChiaveXLS")) & "', " & _
                      r.Item("DP") & ") ", _
                      mdlMain.GlobConnString, "")
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in SalvaDati of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Function EliminaSchema(ByVal CodErogante As Integer, ByVal IDTab As Integer) As Boolean
        Try
            EseguiSQL("DELETE FROM Z_TabPersonaliEx " & _
                      "WHERE CodErogante = " & CodErogante & " AND " & _
                      "IDTab = " & IDTab, _
                      mdlMain.GlobConnString, "")
            ' True means EseguiSQL returned without throwing, and False follows an error already
            ' shown to the user.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in EliminaSchema of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns the reader that EseguiSQLRS fills on a command from GetSQLcn, or Nothing when that
    ''' call throws.
    ''' </summary>
    Private Function CreaRecordset(ByVal stsql As String) As SqlDataReader
        Dim rs As SqlDataReader = Nothing
        Dim cmd As SqlCommand = GetSQLcn(mdlMain.GlobConnString).CreateCommand

        Try
            EseguiSQLRS(stsql, rs, cmd)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CreaRecordset of clsTabPersonaliEx", MsgBoxStyle.Exclamation)
        End Try
        Return rs
    End Function
End Class
