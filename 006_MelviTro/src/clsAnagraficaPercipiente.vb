Imports SyriVio.Models
Imports FeniceUCCore
Imports APWUtilityCore
Imports Microsoft.EntityFrameworkCore

''' <summary>
''' Handles percipiente records for an erogante in four ways. Some methods run procedures on a
''' context the caller supplies, some build SQL text for the caller to execute, some load rows
''' through their own short-lived context, and some construct unsaved entities with their key fields
''' filled. Errors are reported through StampaErr and swallowed.
''' </summary>
Public Class clsAnagraficaPercipiente
    Private Parametri As SParametri

    Private Structure SParametri
        Dim ConnStringLav As String
        Dim UserName As String
    End Structure

    Public Sub New(ConnStringLav As String, Optional UserName As String = "")
        Parametri.ConnStringLav = ConnStringLav
        Parametri.UserName = UserName
    End Sub

    ''' <summary>
    ''' Builds the command without running it. For example, erogante 5 and percipiente 42 give "EXEC
    ''' IN_Percipiente 5, 42, '&lt;user&gt;'", with the user passed through MyInstr.
    ''' </summary>
    Public Function CreaPercipienteStringa(CodErogante As Integer, CodPercipiente As Integer) As String
        Dim sSql As String = String.Empty
        Try
            sSql = "EXEC IN_Percipiente " & CodErogante & ", " & CodPercipiente & ", '" & MyInstr(Parametri.UserName) & "'"
        Catch ex As Exception
            StampaErr(ex.Message & " in procedure CreaPercipienteStringa of clsAnagraficaPercipiente")
        End Try
        Return sSql
    End Function

    ''' <summary>
    ''' Unlike the insert string, the delete command carries no user argument.
    ''' </summary>
    Public Function EliminaPercipienteStringa(CodErogante As Integer, CodPercipiente As Integer) As String
        Dim sSql As String = ""
        Try
            sSql = "EXEC DE_Percipiente " & CodErogante & ", " & CodPercipiente
        Catch ex As Exception
            StampaErr(ex.Message & " in procedure EliminaPercipienteStringa of clsAnagraficaPercipiente")
        End Try
        Return sSql
    End Function

    Public Function InizializzaPercipiente(CodErogante As Integer, CodPercipiente As Integer, ByVal dc As SyriVio.APWCORRENTEContext) As Integer
        Dim i As Integer

        Try
            Dim p0 As New Microsoft.Data.SqlClient.SqlParameter("@Erog", CodErogante)
            Dim p1 As New Microsoft.Data.SqlClient.SqlParameter("@Perc", CodPercipiente)
            ' The existence check opens its own context on ConnStringLav rather than using dc.
            ' When the percipiente is absent, or on error, nothing is deleted and the method
            ' returns 0.
            If TestaEsistenzaPercipiente(CodErogante, CodPercipiente) Then
                i = dc.Database.ExecuteSqlRaw("EXEC DE_Percipiente @Erog, @Perc", p0, p1)
                Dim sMsg = "Inizializzazione percipiente n." & CodPercipiente & " dell'erogante " & CodErogante
            End If
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure InizializzaPercipiente of clsAnagraficaPercipiente", "", "")
        End Try
        Return i
    End Function

    Public Function InizializzaPercipienteCU(CodErogante As Integer, CodFisc As String, ByVal dc As SyriVio.APWCORRENTEContext, Anno As Integer) As Integer
        Dim i As Integer

        Try
            Dim p0 As New Microsoft.Data.SqlClient.SqlParameter("@Anno", Anno)
            Dim p1 As New Microsoft.Data.SqlClient.SqlParameter("@Erog", CodErogante)
            Dim p2 As New Microsoft.Data.SqlClient.SqlParameter("@CodFisc", CodFisc)
            ' Removes CU data by year, erogante and fiscal code. It runs on the caller's context
            ' and, unlike InizializzaPercipiente, performs no existence check first.
            i = dc.Database.ExecuteSqlRaw("EXEC DE_PercipienteCU @Anno, @Erog, @CodFisc", p0, p1, p2)

        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure InizializzaPercipienteCU of clsAnagraficaPercipiente", "", "")
        End Try
        Return i
    End Function

    Public Function TestaEsistenzaPercipiente(CodErogante As Integer, CodPercipiente As Integer) As Boolean
        Dim b As Boolean = False
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' The composite key arguments must follow the key order configured for ZAnaDp:
                ' erogante first, then percipiente.
                b = Not IsNothing(dc.ZAnaDps.Find(CodErogante, CodPercipiente))
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure TestaEsistenzaPercipiente of clsAnagraficaPercipiente", "", "")
        End Try
        Return b
    End Function

    Public Function CaricaPercipiente(CodErogante As Integer, CodPercipiente As Integer) As ZAnaDp
        Dim oDP As New ZAnaDp()
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Find returns Nothing when there is no such row. The empty ZAnaDp created above
                ' is returned only if an exception occurs. The entity is detached once the context
                ' is disposed.
                oDP = dc.ZAnaDps.Find(CodErogante, CodPercipiente)
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CaricaPercipiente of clsAnagraficaPercipiente", "", "")
        End Try
        Return oDP
    End Function

    Public Function CaricaPercipienti(CodErogante As Integer) As List(Of ZAnaDp)
        Dim obj As New List(Of ZAnaDp)
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Returns an empty list both when the erogante has no percipienti and when the
                ' query fails.
                obj = dc.ZAnaDps.Where(Function(x) x.CodErogante.Equals(CodErogante)).ToList()
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CaricaPercipienti of clsAnagraficaPercipiente", "", "")
        End Try
        Return obj
    End Function

    Public Function CreaPercipiente(CodErogante As Integer, CodDipendente As Integer) As ZAnaDp
        ' Builds the object in memory only; nothing is saved. S08 takes the user name through
        ' MyInstr, and D10 takes the current local time.
        Dim oDP As New ZAnaDp With {.CodErogante = CodErogante, .CodDipendente = CodDipendente, .S08 = MyInstr(Parametri.UserName), .D10 = Now()}
        Return oDP
    End Function

    Public Function CreaIndirizzo(CodErogante As Integer, CodDipendente As Integer) As ZAnaIndirizzi
        ' The fixed start date is parsed with the invariant culture, so the result does not depend
        ' on the machine's regional settings.
        Dim oInd As New ZAnaIndirizzi With {.CodErogante = CodErogante, .CodDipendente = CodDipendente, .DataInizio = DateOnly.ParseExact("01/01/1900", "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)}
        Return oInd
    End Function

    Public Function CreaFamiliare(CodErogante As Integer, CodDipendente As Integer, Progr As Integer) As ZAnaFami
        Dim oFami As New ZAnaFami With {.CodErogante = CodErogante, .CodDipendente = CodDipendente, .Progr = Progr}
        Return oFami
    End Function

    ''' <summary>
    ''' Crea la stringa sql necessaria per l'UPDATE dell'anagrafica percipiente
    ''' </summary>
    Public Function UpdateDPAnagraficaStringa(CodErogante As Integer, CodPercipiente As Integer, _
                                              ByVal TDP As ClsCampiDP.TCampiDP, ByVal valore As String) As String

        ' Produces an UPDATE statement for one field only, chosen by TDP.Tipo. It returns an empty
        ' string when the value is rejected or the type is not handled, so callers must check for
        ' empty before executing it.
        Dim sSql As String = String.Empty
        Try
            Select Case TDP.Tipo
                Case "TN"
                    ' The value is checked as numeric before it is cut to TDP.Lung characters. For
                    ' example, "12345" with Lung 3 is written as '123'.
                    If IsNumeric(valore) Then
                        sSql = sSql & " SET " & TDP.Campo & " = '" & Left(valore, TDP.Lung) & "' "
                    End If
                Case "TX", "TM"
                    ' Appends rather than replaces. The trimmed current value, a space and the new
                    ' text are cut to Lung characters. For example, "ABC" plus "DEF" with Lung 5
                    ' gives "ABC D". A NULL column becomes '', which leaves a leading space.
                    sSql = sSql & " SET " & TDP.Campo & " = SUBSTRING(LTRIM(RTRIM(ISNULL(" & TDP.Campo & ",'')) + ' ' + '" & _
                        MyInstr(valore) & _
                        "'), 1, " & TDP.Lung & ")"
                Case "CF"
                    ' Truncation happens before MyInstr, so the length limit applies to the raw
                    ' value.
                    sSql = sSql & " SET " & TDP.Campo & " = '" & MyInstr(Left(valore, TDP.Lung)) & "' "
                Case "SN" 'si/no NOTA: scrive 1 (vero) o 0 (falso) sul DB
                    ' The pipes around both the value and the list stop partial matches: "ER"
                    ' finds no "|ER|". An empty value or any value in neither list produces no
                    ' statement.
                    If InStr("|S|Y|VERO|TRUE|1|", "|" & valore.ToUpper() & "|") Then
                        sSql = sSql & " SET " & TDP.Campo & " = 1 "
                    ElseIf InStr("|N|FALSO|FALSE|0|", "|" & valore.ToUpper() & "|") Then
                        sSql = sSql & " SET " & TDP.Campo & " = 0 "
                    End If
                Case "DT"
                    ' IsDate follows VB's current-culture parsing. The text is written as given,
                    ' cut to Lung, and is not reformatted.
                    If IsDate(valore) Then
                        sSql = sSql & " SET " & TDP.Campo & " = '" & Left(valore, TDP.Lung) & "' "
                    End If
                Case Else

            End Select
            ' The table and key clause are added only when a SET clause was produced, so rejected
            ' values stay an empty string.
            If sSql <> String.Empty Then
                sSql = "UPDATE Z_AnaDP " & sSql
                sSql = sSql & " WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodPercipiente
            End If
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure UpdateDPAnagraficaStringa of clsAnagraficaPercipiente", "", "")
        End Try
        Return sSql
    End Function

End Class
