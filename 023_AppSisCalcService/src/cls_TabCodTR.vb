' Loads the Z_TabCodTR rows of one erogante into L_TabCodTR as T_TabCodTR values, ordered by NuRi.
' The list is cleared first, and any exception is logged in ListaErrori.
Imports QUARETROUtility

Public Class cls_TabCodTR
    Public L_TabCodTR As New List(Of T_TabCodTR)

    Public Sub CaricaDati(CodErogante As Integer)
        Dim Record As T_TabCodTR
        Dim LocDBRead As SqlClient.SqlDataReader = Nothing

        Try
            Dim SQL As String = "SELECT * FROM Z_TabCodTR WHERE CodErogante = " & CodErogante & " ORDER BY NuRi"

            L_TabCodTR.Clear()

            EseguiSQLRS(SQL, LocDBRead, GlobEro.CreateCommand)

            ' Nuri is read directly, while Codi and Descri go through Nz with an empty-string
            ' fallback.
            Do While LocDBRead.Read
                Record.CodErogante = LocDBRead("CodErogante")
                Record.Nuri = LocDBRead("Nuri")
                Record.Codi = Nz(LocDBRead("Codi"), "", True)
                Record.Descri = Nz(LocDBRead("Descri"), "", True)

                L_TabCodTR.Add(Record)
            Loop

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabCodTR")
        Finally
            ' Runs after success or failure, and closes the reader only if the query returned one.
            If LocDBRead IsNot Nothing Then LocDBRead.Close()
        End Try
    End Sub

    Public Structure T_TabCodTR
        Public CodErogante As Integer
        Public Nuri As Integer
        Public Codi As String
        Public Descri As String
        Public IW6 As Integer
    End Structure
End Class
