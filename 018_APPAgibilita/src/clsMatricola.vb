''' <summary>
''' Builds a ten-character code from Main, or from the trimmed Main of the branch whose Codice
''' matches CodiceFilialeINPS when one is found. It drops the code's last two characters, keeps at
''' most ten and left-pads with zeros.
''' </summary>
Public Class clsMatricola

    Public Function CalcMatricola(CodErogante As Integer, Main As String, CodiceFilialeINPS As Integer) As String
        Dim Matricola As String = ""
        Dim Filiale As cls_TabFiliali = New cls_TabFiliali
        Try

            If CodiceFilialeINPS = 0 Then
                Matricola = APWUtility.Utilità.Nz(Main, "", True)
            Else
                Filiale.CaricaDati(CodErogante, GlobConnString)
                Dim LDB = Filiale.L_TabFiliali
                If LDB.Count > 0 Then
                    Dim row As cls_TabFiliali.T_TabFiliali = LDB.Find(Function(x) x.Codice.Equals(CodiceFilialeINPS))
                    If Not IsNothing(row.Main) Then
                        Matricola = Trim(row.Main)
                    Else
                        Matricola = APWUtility.Utilità.Nz(Main, "", True)
                    End If
                Else
                    Matricola = APWUtility.Utilità.Nz(Main, "", True)
                End If
            End If

            Matricola = Trim(Matricola)
            ' For example, "1234567890" becomes "12345678" here and "0012345678" after padding. A
            ' value of two characters or fewer is only padded, so "" gives ten zeros.
            If Len(Matricola) > 2 Then Matricola = Left(Trim(Left(Matricola, Len(Matricola) - 2)), 10)

            Matricola = StrDup(10 - Len(Matricola), "0") & Matricola
        Catch ex As Exception
            MsgBox(ex.Message & " in CalcMatricola", vbExclamation)
        End Try
        Return Matricola
    End Function
End Class
