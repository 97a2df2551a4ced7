' Builds a ten-character, zero-padded matricola code. The source is Main, or, when a branch code
' is given, the Main of the first branch row that matches both the erogante and that branch. The
' code then drops its last two characters, keeps at most ten and left-pads it with zeros.
Imports APWUtilityCore

Public Class clsMatricola

    ''' <summary>
    ''' Calcola la matricola e la ritorna
    ''' </summary>
    Public Function CalcMatricola(CodErogante As Integer, Main As String, CodiceFilialeINPS As Integer) As String
        Dim Codice, Zeri As String
        Try
            Codice = String.Empty
            If CodiceFilialeINPS = 0 Then
                Codice = Utilità.Nz(Main, "", True)
            Else
                Using db = New SyriVio.APWCORRENTEContext(mdlMain.GlobParametri.ConnStrings.Lav)
                    Dim List = From x In db.ZTabFilialis
                               Where x.CodErogante = CodErogante And x.Codice = CodiceFilialeINPS
                    If List.Any Then
                        ' Only the first matching row is used; with no match, the method falls
                        ' back to Main.
                        Codice = Trim(Utilità.Nz(List.ElementAtOrDefault(0).Main, "", True))
                    Else
                        Codice = Utilità.Nz(Main, "", True)
                    End If
                End Using

            End If
            Codice = Trim(Codice)
            If Len(Codice) > 2 Then
                Codice = Microsoft.VisualBasic.Left(Trim(Microsoft.VisualBasic.Left(Codice, Len(Codice) - 2)), 10)
            End If
            Zeri = StrDup(10 - Len(Codice), "0")
            Codice = Zeri & Codice
        Catch ee As Exception
            ' On error, the message is logged and whatever Codice held is returned.
            Utilità.StampaErr(0, ee.Message, "CalcMatricola of clsMatricola", "")
        End Try

        Return Codice
    End Function

End Class
