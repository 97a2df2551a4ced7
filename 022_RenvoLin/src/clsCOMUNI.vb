Imports APWUtility.Utilità
Imports RenvoLin.UtilDatabase
Public Class clsComuni

    ''' <summary>
    ''' Opens its own connection and returns Codice from the first row matching both Comune and
    ''' Provincia. It returns "" when nothing matches. The Open call sits outside the Try, so a
    ''' connection failure reaches the caller; a query failure shows a message box and also returns
    ''' "".
    ''' </summary>
    Public Shared Function EstraiCodiceComune(ByVal ConnectionString As String, ByVal Comune As String, ByVal Provincia As String) As String
        Dim rsTemp As SqlClient.SqlDataReader = Nothing
        Dim cn As New SqlClient.SqlConnection(ConnectionString)
        Dim sSQl As String
        Dim ComCode As String = ""

        cn.Open()
        Try


            ' Both values pass through MyInstr before being placed inside the quoted literals.
            sSQl = "SELECT Codice FROM CO_Anagrafica WHERE Comune = '" & MyInstr(Comune) & "'"
            sSQl = sSQl & " AND Provincia = '" & MyInstr(Provincia) & "'"
            EseguiSQLRS(sSQl, rsTemp, cn)
            If rsTemp.Read Then
                ComCode = Nz(rsTemp("Codice"), "")
            End If
            rsTemp.Close()
        Catch ex As Exception
            MsgBox(ex.Message & " in procedure EstraiCodiceComune of classe clsComuni", MsgBoxStyle.Exclamation)

        End Try
        cn.Close()
        cn = Nothing
        Return ComCode
    End Function
End Class
