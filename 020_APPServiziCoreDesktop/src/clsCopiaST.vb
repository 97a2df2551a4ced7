' Copies data to history for each erogante code in the global parameters by running the
' UP_Storicizza stored procedure. For an annual period with the Azzera flag set, it also runs
' UP_AzzeraAnnoPrecedente_2025 to clear previous-year data. CopiaStorico splits the code list with
' SplittaErog and calls Storicizza once per code, and Storicizza can chain into AzzeraDatiAP. Each
' step writes an event through RegistraEvento and adds exception messages to the shared
' ListaErrori. Results are integer codes: 0 means a step succeeded, 400 to 403 mean failures, and
' 2000 means the whole run succeeded.
Imports APPServiziCoreDesktop.mdlMain
Imports SyriVio
Imports SyriVio.Models
Imports DraveRix.Variabili
Imports APWUtilityCore.Utilità
Imports FENRegistroEventiCore.RegistroEventi
Imports Microsoft.Data.SqlClient
Imports Microsoft.EntityFrameworkCore

Public Class clsCopiaST
    'Procedure di store 
    ' UP_Storicizza(erogante,annoMese)
    ' UP_AzzeraAnnoPrecedente_2025 (erogante)

    Public Function CopiaStorico() As Integer
        Dim myErrore As Integer = 0
        Dim elencoErogList As List(Of Integer)
        Try
            elencoErogList = SplittaErog(GlobParametri.ElencoEroganti)

            For Each myErogante In elencoErogList
                'Storicizzazione dati
                Dim myEsito As Integer = Storicizza(myErogante, GlobParametri.F24.Periodo, GlobParametri.Azzera)
                ' Only the first nonzero result is kept, but the remaining codes are still
                ' processed, so one failing erogante does not stop the others.
                If myErrore = 0 Then myErrore = myEsito
            Next
            ' An empty code list skips the loop, so it also returns 2000.
            If myErrore = 0 Then myErrore = 2000
        Catch ex As Exception
            ' A non-numeric code in the list makes CInt in SplittaErog throw, and that exception
            ' ends up here as 400.
            ListaErrori.Add(ex.Message)
            myErrore = 400
        End Try
        Return myErrore
    End Function
    Private Function Storicizza(ByVal CodErogante As Integer, ByVal Periodo As String, Azzera As Boolean) As Integer
        Dim Errore As Integer = 0
        Dim MsgErr As String = String.Empty

        Try
            'Parte usando Procedura di Store
            Dim mySqlParAnnoMese As New SqlParameter("@AnnoMese", Periodo)
            Dim mySqlParErogante As New SqlParameter("@Erogante", CodErogante)
            Dim mySqlParErrore As New SqlParameter("@Errore", Data.SqlDbType.Int) With {
                .Direction = ParameterDirection.Output
            }

            Using DbContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)

                ' This is a string comparison on the period. For example, "201530" is less than
                ' "201620" and runs the procedure, while "201650" does not, so that period copies
                ' nothing.
                If Periodo < "201620" Or Periodo = "201630" Or Periodo = "201640" Then

                    DbContext.Database.ExecuteSqlRaw("EXEC UP_Storicizza @Erogante, @AnnoMese, @Errore OUTPUT", mySqlParErogante, mySqlParAnnoMese, mySqlParErrore)
                End If

            End Using

            'Controllo degli errori di esecuzione
            If mySqlParErrore.Value <> 0 Then
                MsgErr = "Errore procedura database "
                MsgErr &= vbCrLf & "Storicizza"

                ' These codes are the procedure's output values. Any value other than -100 or -1
                ' is appended to the message as it is.
                Select Case mySqlParErrore.Value
                    Case -100
                        MsgErr &= vbCrLf & "Errore incongruità ausiliaria mese."
                    Case -1
                        MsgErr &= vbCrLf & "Errore sulla verifica dei campi."
                    Case Else
                        MsgErr &= vbCrLf & "Errore di copia della tabella: " & mySqlParErrore.Value
                End Select
                MsgErr &= vbCrLf & "Copia storico non effettuata"
                ' When the copy fails, the previous-year reset is skipped.
                Errore = 401
            Else

                'Verifica copia storico annuale per chiusura APs
                If Periodo.Substring(4) = "20" Then
                    'Azzera Dati Anno Precedente
                    If Azzera Then AzzeraDatiAP(CodErogante)
                End If

            End If

            'Salva eventi su Archivio
            RegistraEvento(23, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, 100, "",
            IIf(Errore = 0, "Periodo: " & Periodo, MsgErr), IIf(mySqlParErrore.Value <> 0, True, False))
        Catch ex As Exception
            ListaErrori.Add(ex.Message)
            Errore = 400
        End Try

        Return Errore

    End Function

    Private Function AzzeraDatiAP(ByVal CodErogante As Integer) As Integer
        Dim Errore As Integer = 0
        Dim MsgErr As String = String.Empty

        Dim sqlParErogante As SqlParameter
        Dim sqlParErrore As SqlParameter

        Try
            'Parte usando Procedura di Store
            sqlParErogante = New SqlParameter("@Erogante", CodErogante)
            sqlParErrore = New SqlParameter("@Errore", Data.SqlDbType.Int)
            sqlParErrore.Direction = ParameterDirection.Output

            Using DbContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                'verifica che sia stato già effettuata la copia dati storici e l'azzeramento dei dati
                'dell'anno precedente 
                Dim znostio = (From x In DbContext.ZControlloStatos Where x.CodErogante = CodErogante).ToList
                ' An erogante with no control row cannot be checked, so the reset is refused with
                ' 402.
                If znostio.Count > 0 Then
                    ' The reset runs only when F8 is true and F10 is false on the first row. Nz
                    ' treats a null as False, and the non-short-circuit And evaluates both sides.
                    If Not (Nz(znostio.Item(0).F8, False) = False) And (Nz(znostio.Item(0).F10, False) = False) Then


                        'AZZERA I DATI AP dell'anno Precedente
                        DbContext.Database.ExecuteSqlRaw("EXEC UP_AzzeraAnnoPrecedente_2025 @Erogante, @Errore OUTPUT",
                        sqlParErogante, sqlParErrore)

                        'Controllo degli errori di esecuzione
                        If sqlParErrore.Value <> 0 Then
                            MsgErr = "Errore in procedura " & vbCrLf & "AzzeraDatiAnnoPrecedente"
                            Errore = 403
                        End If

                    Else
                        ' The same code 403 covers both this refusal and a procedure failure, so
                        ' only the message tells them apart.
                        MsgErr = "Azzeramento Dati Anno Precedente già effettuato" & vbCrLf &
                            "oppure Copia Storico Annuale non effettuata" & vbCrLf &
                            "per l'erogante " & CodErogante
                        Errore = 403
                    End If
                Else
                    MsgErr = "Errore nell'Azzeramento Dati Anno Precedente" & vbCrLf &
                            "per l'erogante " & CodErogante
                    Errore = 402
                End If
            End Using
            ' Event 229 records the erogante code, with the error flag set whenever Errore is
            ' nonzero.
            If Errore = 0 Then
                RegistraEvento(229, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, 100, "", "", False, , , CodErogante)
            Else
                RegistraEvento(229, GlobParametri.ConnStrings.Gen, GlobParametri.Utente.IDUtente, 100, "", MsgErr, True, , , CodErogante)
            End If

        Catch ex As Exception
            ListaErrori.Add(ex.Message)
            Errore = 400
        End Try
        Return Errore
    End Function
    ''' <summary>
    ''' Reads the list as fixed-width three-character codes with no separators.
    ''' </summary>
    Public Function SplittaErog(ByVal elencoErog As String) As List(Of Integer)
        Dim elErrog As New List(Of Integer)
        Dim MioErog As Integer = 0

        ' For example, "012345" gives 12 and 345. With "01234", 5/3 is about 1.67, so the loop
        ' runs only for i = 1 and the trailing "34" is dropped.
        For i As Double = 1 To Len(elencoErog) / 3
            MioErog = CInt(Mid(elencoErog, (i - 1) * 3 + 1, 3))
            elErrog.Add(MioErog)
        Next
        Return elErrog
    End Function
End Class
