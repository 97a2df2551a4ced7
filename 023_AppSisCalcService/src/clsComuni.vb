' Reads the highest aliquote version through a typed table adapter's scalar query on the GlobGen
' connection. It returns an empty string when the query yields Nothing or throws, and errors are
' only logged.
Imports System.Data.SqlClient
Public Class clsComuni
    Public Function getMaxVersioneAliquote() As String
        ' RFC 4685
        Dim daMaxVersioneAliquote As New AppGenTableAdapters.MaxVersioneAliquoteTableAdapter
        getMaxVersioneAliquote = ""
        Try
            daMaxVersioneAliquote.Connection = GlobGen
            getMaxVersioneAliquote = daMaxVersioneAliquote.ScalarQuery
            If IsNothing(getMaxVersioneAliquote) Then getMaxVersioneAliquote = ""
        Catch ex As Exception
            RegistraErrore("getMaxVersioneAliquote", "clsAnagraficaPercipienti")
        End Try
    End Function
    Private Sub Class_Terminate()


    End Sub
End Class
