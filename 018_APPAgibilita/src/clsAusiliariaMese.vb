' The employer's monthly auxiliary values (Z_AusMeseTab), written because it was not in the project:
' CaricaAusMeseVal loads them, GetVal gives one. The indexes follow the columns: 1 Desp, 2 to 5
' Dat1 to Dat4 (text), 6 onwards Num1, Num2... (0 when empty).
Imports System.Data.SqlClient

''' <summary>
''' The loaded values persist in AM between calls, so GetVal returns whatever the last
''' CaricaAusMeseVal left there, or Nothing before any load.
''' </summary>
Public Class clsAusiliariaMese
    ''' <summary>
    ''' The array has 61 slots, indexes 0 to 60, so NumN fits up to Num55 (55 + 5 = 60); a higher N
    ''' raises an exception that the Catch reports, and the result stays False.
    ''' </summary>
    Private AM(60) As Object

    Public Function CaricaAusMeseVal(ByVal ConnString As String, ByVal Erogante As Integer) As Boolean
        Dim I As Integer
        CaricaAusMeseVal = False
        For I = 0 To UBound(AM)
            ' The reset runs before the query, so a missing row or column leaves the defaults
            ' rather than values from an earlier employer.
            AM(I) = If(I <= 5, CObj(""), CObj(0))
        Next
        Try
            Using cn As New SqlConnection(ConnString), cmd As New SqlCommand("SELECT * FROM Z_AusMeseTab WHERE CodErogante = @CodErogante", cn)
                cmd.Parameters.AddWithValue("@CodErogante", Erogante)
                cn.Open()
                Using rs As SqlDataReader = cmd.ExecuteReader
                    If rs.Read Then
                        For I = 0 To rs.FieldCount - 1
                            Dim sColonna As String = rs.GetName(I)
                            ' The first three letters of the column name, in upper case, pick the
                            ' slot: Dat3 goes to 3 + 1 = 4 and Num2 to 2 + 5 = 7; columns such as
                            ' CodErogante match no case and are skipped.
                            Select Case UCase(Left(sColonna, 3))
                                Case "DAT"
                                    AM(Val(Mid(sColonna, 4)) + 1) = CStr(APWUtility.Utilità.Nz(rs(I), "", True))
                                Case "NUM"
                                    AM(Val(Mid(sColonna, 4)) + 5) = CDec(APWUtility.Utilità.Nz(rs(I), 0, True))
                                Case "DES"
                                    AM(1) = CStr(APWUtility.Utilità.Nz(rs(I), "", True))
                            End Select
                        Next
                        ' The result is True only when the employer has a row.
                        CaricaAusMeseVal = True
                    End If
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaAusMeseVal of clsAusiliariaMese", vbExclamation)
        End Try
    End Function

    Public Function GetVal(ByVal Index As Integer) As Object
        GetVal = AM(Index)
    End Function
End Class
