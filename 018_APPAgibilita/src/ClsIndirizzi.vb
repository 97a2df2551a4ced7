Imports System.Data.SqlClient
Imports APWUtility
Imports RenvoLin
Imports RenvoLin.UtilDatabase
Public Class ClsIndirizzi
    ''' <summary>
    ''' Filled by EstraiIndirizzo from the first row of RS_IndirizzoCorrente, with null columns
    ''' replaced by the Nz defaults.
    ''' </summary>
    Public Structure TIndirizzo
        Dim CodErogante As Long
        Dim CodDipendente As Long
        Dim Indirizzo As String
        Dim Comune As String
        Dim Prov As String
        Dim Regione As Integer
        Dim RegioneSigla As String
        Dim CAP As String
        Dim Coco As String
        Dim Blocco As Boolean
        Dim DataInizio As Date
        Dim DataFine As Date
    End Structure
    ''' <summary>
    ''' Works out a reference date from Tipo, asks RS_IndirizzoCorrente for the address valid on
    ''' that date and copies one row. With no row, or after an error shown in a message box, the
    ''' structure comes back with only the fields already set.
    ''' </summary>
    Public Function EstraiIndirizzo(ByVal CodErogante As Long, ByVal CodDipendente As Long, ByVal Tipo As Integer, Optional ByVal D As Date = Nothing) As TIndirizzo
        Dim cn1 As SqlConnection = New SqlConnection(GlobConnString)
        Dim stsql As String
        Dim rs As SqlDataReader = Nothing
        Dim Dt As Date
        Dim indirizzo As TIndirizzo = New TIndirizzo
        Try
            Select Case Tipo
                Case 0
                    ' D = Nothing compares against the default Date, so omitting D means the
                    ' current moment.
                    If D = Nothing Then
                        Dt = Now
                    Else : Dt = D
                    End If
                Case Else
                    ' DataRiferimento returns a day/month/year string that is converted implicitly
                    ' to Date. A Tipo outside 1–6 leaves Dt at the default Date.
                    D = DataRiferimento(CodErogante, Tipo)
                    Select Case Tipo
                        Case 1
                            Dt = "01/01/" & Year(D)
                        Case 2, 6
                            Dt = D
                        Case 3
                            ' Arithmetic binds tighter than &, so the year is decremented before
                            ' joining. A reference date of 15/03/2024 gives "01/01/2023".
                            Dt = "01/01/" & Year(D) - 1
                        Case 4
                            Dt = "31/12/" & Year(D) - 1
                        Case 5
                            Dt = "01/01/" & Year(D) + 1
                    End Select
            End Select

            stsql = "EXECUTE RS_IndirizzoCorrente " & CodErogante & ", " & CodDipendente & ", '" & Format(Dt, "yyyy-MM-dd") & "'"
            Call EseguiSQLRS(stsql, rs, cn1)

            ' Only the first row is read, so any further rows the procedure returns are ignored.
            If rs.Read Then
                indirizzo.CodErogante = rs!CodErogante
                indirizzo.CodDipendente = rs!CodDipendente
                indirizzo.Indirizzo = Utilità.Nz(rs!indd, "", True)
                indirizzo.Comune = Utilità.Nz(rs!cmre, "", True)
                indirizzo.Prov = Utilità.Nz(rs!pvre, "", True)
                indirizzo.Regione = Utilità.Nz(rs!IDreg, 0, True)
                indirizzo.CAP = Utilità.Nz(rs!capd, "", True)
                indirizzo.Coco = Trim(Utilità.Nz(rs!Coco, "", True))
                indirizzo.Blocco = Utilità.Nz(rs!Blocco, False, True)
                indirizzo.DataInizio = Utilità.Nz(rs!DataInizio, "1900-01-01", True)
                indirizzo.DataFine = Utilità.Nz(rs!DataFine, "2099-12-31", True)
            End If
            rs.Close()


        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in EstraiIndirizzo of clsIndirizzi", vbExclamation)
        End Try
        Return indirizzo
    End Function
    ''' <summary>
    ''' Builds a day/month/year string from the value at index 3 of the erogante's clsAusiliariaMese
    ''' data, taking characters 4–5 as the month and the last four as the year.
    ''' </summary>
    Public Function DataRiferimento(ByVal CodErogante As Integer, Optional ByVal Tipo As Integer = 0) As String
        Dim AusMese As clsAusiliariaMese = New clsAusiliariaMese
        Dim mese As String
        Dim Data As String = ""
        Try
            AusMese.CaricaAusMeseVal(GlobConnString, CodErogante)
            mese = AusMese.GetVal(3)
            AusMese = Nothing

            If mese <> "" Then
                Select Case Tipo
                    Case 6
                        ' Tipo 6 takes the day from Utilità.FineMese for that month and year.
                        ' Every other Tipo uses day 01, so month "03" and year "2024" give
                        ' "01/03/2024".
                        Data = Utilità.FineMese(CInt(Mid(mese, 4, 2)), CInt(Right(mese, 4))) & "/" & Mid(mese, 4, 2) & "/" & Right(mese, 4)
                    Case Else
                        Data = "01" & "/" & Mid(mese, 4, 2) & "/" & Right(mese, 4)
                End Select

            Else
                ' With an empty stored value, Today is converted to a string instead.
                Data = Today
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in DataRiferimento of clsIndirizzi", vbExclamation)
        End Try
        Return Data
    End Function
End Class
