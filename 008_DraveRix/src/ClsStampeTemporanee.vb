Imports FeniceUCCore
''' <summary>
''' Keeps per-user temporary print rows. Every insert stamps the row with the constructor's user,
''' and every delete or count filters on that user, so one instance only ever touches its own user's
''' rows.
''' </summary>
Public Class ClsStampeTemporanee
    ''' <summary>
    ''' Set once by the constructor and read by every method. Its connection string opens a new
    ''' context for each operation.
    ''' </summary>
    Private Parametri As SParametri
    Public Sub New(ConnStringGen As String, IDUtente As Integer)
        ' Parametri is a structure held in a field, so the With block writes straight into the
        ' field rather than into a copy.
        With Parametri
            .ConnStringGen = ConnStringGen
            .IDUtente = IDUtente
        End With

    End Sub
    ''' <summary>
    ''' Builds one row from positional lists and saves it through Addnew(elemento). Each list fills
    ''' its numbered slots in order, and any elements beyond the slot count are silently dropped.
    ''' Livelli, Testi and Numeri must not be Nothing, or the For Each raises an exception.
    ''' </summary>
    Public Sub InserisciRecord(CodErogante As Integer, CodDipendente As Integer, Modello As Integer, Quadro As Integer,
                               Livelli As List(Of String), Testi As List(Of String), Numeri As List(Of Double), Optional Booleani As List(Of Boolean) = Nothing)
        Dim Wtmp As New EvmeLin.Models.WTmpStampa
        Dim I As Integer = 0
        Wtmp.CodErogante = CodErogante
        Wtmp.CodDipendente = CodDipendente
        Wtmp.Modello = Modello
        Wtmp.Quadro = Quadro
        ' Only the first three entries map to Livello1..Livello3. A list of five levels keeps
        ' levels 1 to 3 and ignores the rest.
        For Each L In Livelli
            I += 1
            Select Case I
                Case 1
                    Wtmp.Livello1 = Trim(Nz(L, "", True))
                Case 2
                    Wtmp.Livello2 = Trim(Nz(L, "", True))
                Case 3
                    Wtmp.Livello3 = Trim(Nz(L, "", True))
            End Select
        Next
        ' The counter is reset before each list so that every list starts again at slot 1.
        I = 0
        For Each t In Testi
            I += 1
            Select Case I
                Case 1
                    Wtmp.Tmp001 = Trim(Nz(t, "", True))
                Case 2
                    Wtmp.Tmp002 = Trim(Nz(t, "", True))
                Case 3
                    Wtmp.Tmp003 = Trim(Nz(t, "", True))
                Case 4
                    Wtmp.Tmp004 = Trim(Nz(t, "", True))
                Case 5
                    Wtmp.Tmp005 = Trim(Nz(t, "", True))
                Case 6
                    Wtmp.Tmp006 = Trim(Nz(t, "", True))
                Case 7
                    Wtmp.Tmp007 = Trim(Nz(t, "", True))
                Case 8
                    Wtmp.Tmp008 = Trim(Nz(t, "", True))
                Case 9
                    Wtmp.Tmp009 = Trim(Nz(t, "", True))
                Case 10
                    Wtmp.Tmp010 = Trim(Nz(t, "", True))
            End Select
        Next
        I = 0
        ' Up to thirteen numbers are mapped to N01..N13. A list of 2 values fills N01 and N02 and
        ' leaves N03..N13 untouched on the new entity.
        For Each n In Numeri
            I += 1
            Select Case I
                Case 1
                    Wtmp.N01 = Nz(n, 0, True)
                Case 2
                    Wtmp.N02 = Nz(n, 0, True)
                Case 3
                    Wtmp.N03 = Nz(n, 0, True)
                Case 4
                    Wtmp.N04 = Nz(n, 0, True)
                Case 5
                    Wtmp.N05 = Nz(n, 0, True)
                Case 6
                    Wtmp.N06 = Nz(n, 0, True)
                Case 7
                    Wtmp.N07 = Nz(n, 0, True)
                Case 8
                    Wtmp.N08 = Nz(n, 0, True)
                Case 9
                    Wtmp.N09 = Nz(n, 0, True)
                Case 10
                    Wtmp.N10 = Nz(n, 0, True)
                Case 11
                    Wtmp.N11 = Nz(n, 0, True)
                Case 12
                    Wtmp.N12 = Nz(n, 0, True)
                Case 13
                    Wtmp.N13 = Nz(n, 0, True)
            End Select
        Next
        I = 0
        ' Booleani is the only optional list. When it is Nothing, T01..T10 keep the entity's
        ' defaults.
        If Not IsNothing(Booleani) Then
            For Each b In Booleani
                I += 1
                Select Case I
                    Case 1
                        Wtmp.T01 = Nz(b, False, True)
                    Case 2
                        Wtmp.T02 = Nz(b, False, True)
                    Case 3
                        Wtmp.T03 = Nz(b, False, True)
                    Case 4
                        Wtmp.T04 = Nz(b, False, True)
                    Case 5
                        Wtmp.T05 = Nz(b, False, True)
                    Case 6
                        Wtmp.T06 = Nz(b, False, True)
                    Case 7
                        Wtmp.T07 = Nz(b, False, True)
                    Case 8
                        Wtmp.T08 = Nz(b, False, True)
                    Case 9
                        Wtmp.T09 = Nz(b, False, True)
                    Case 10
                        Wtmp.T10 = Nz(b, False, True)
                End Select
            Next
        End If
        ' Addnew sets the user. A False from it is raised as an exception, so callers learn that
        ' the row was not saved.
        If Not Addnew(Wtmp) Then
            Throw New InvalidOperationException("Il record di stampa temporanea non è stato salvato.")
        End If
    End Sub
    ''' <summary>
    ''' Deletes the user's rows, optionally narrowed by a list of models and by a page. It returns
    ''' False if any exception occurs, but rows already removed before the failure stay deleted,
    ''' because each row commits on its own.
    ''' </summary>
    Public Function Delete(Optional modelli As List(Of Integer) = Nothing, Optional Pagina As Integer = 0) As Boolean
        Dim Elenco As IQueryable(Of EvmeLin.Models.WTmpStampa)
        Delete = True

        Try
            Using dbgen As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                ' A missing list and an empty list are treated alike. Both become the single value
                ' 0, which means no model filter.
                If IsNothing(modelli) Then modelli = New List(Of Integer)

                If Not modelli.Any Then
                    modelli.Add(0)
                End If

                ' Each model runs its own query. A duplicate model in the list only repeats a pass
                ' that finds nothing left to delete.
                For Each Modello As Integer In modelli

                    ' The query is rebuilt from the user filter on every pass, so one model's
                    ' filter does not carry into the next.
                    Elenco = dbgen.WTmpStampas.Where(Function(x) x.Idutente = Parametri.IDUtente)

                    ' A value of 0 skips the model filter. With modelli = {0} and Pagina = 0,
                    ' every row of the user is deleted.
                    If Modello <> 0 Then
                        Elenco = Elenco.Where(Function(x) x.Modello = Modello)
                    End If
                    If Pagina <> 0 Then
                        Elenco = Elenco.Where(Function(x) x.Pagina = Pagina)
                    End If
                    For Each scrivante In Elenco
                        ' Each row is attached to and deleted through a separate context and saved
                        ' at once, while the outer context keeps enumerating the query.
                        Using dbgenModifica As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                            dbgenModifica.Remove(scrivante)
                            dbgenModifica.Entry(scrivante).State = Microsoft.EntityFrameworkCore.EntityState.Deleted
                            dbgenModifica.SaveChanges()
                        End Using
                    Next
                Next
            End Using
        Catch ex As Exception
            Delete = False
        End Try
    End Function
    ''' <summary>
    ''' Inserts a row carrying only the key fields. Zero or negative arguments leave the matching
    ''' property unset, so Addnew() with no arguments stores a row with only Idutente filled. Any
    ''' exception becomes a False result.
    ''' </summary>
    Public Function Addnew(Optional CodErogante As Integer = 0, Optional CodPercipiente As Integer = 0, Optional Modello As Integer = 0, Optional Quadro As Integer = 0, Optional Pagina As Integer = 0) As Boolean
        Dim T As EvmeLin.Models.WTmpStampa = Nothing
        Addnew = True
        Try
            Using dbgen As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                T = New EvmeLin.Models.WTmpStampa
                With T
                    ' The owner is always the constructor's user, never a caller-supplied value.
                    .Idutente = Parametri.IDUtente
                    If CodErogante > 0 Then .CodErogante = CodErogante
                    If CodPercipiente > 0 Then .CodDipendente = CodPercipiente
                    If Pagina > 0 Then .Pagina = Pagina
                    If Modello > 0 Then .Modello = Modello
                    If Quadro > 0 Then .Quadro = Quadro
                End With
                dbgen.Add(T)
                dbgen.SaveChanges()
            End Using
        Catch ex As Exception
            Addnew = False
        End Try

    End Function
    ''' <summary>
    ''' Saves a caller-built entity. The caller's object is modified in place, because its Idutente
    ''' is overwritten with the constructor's user before insertion.
    ''' </summary>
    Public Function Addnew(elemento As EvmeLin.Models.WTmpStampa) As Boolean

        Addnew = True
        Try
            Using dbgen As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                With elemento
                    .Idutente = Parametri.IDUtente
                End With
                dbgen.Add(elemento)
                dbgen.SaveChanges()
            End Using
        Catch ex As Exception
            Addnew = False
        End Try

    End Function
    ''' <summary>
    ''' Counts the user's rows. Each argument greater than 0 adds one equality filter. For example,
    ''' ContaRecord(Modello:=5) counts the user's rows with Modello 5 across all pages and quadri.
    ''' </summary>
    Public Function ContaRecord(Optional CodErogante As Integer = 0, Optional CodPercipiente As Integer = 0, Optional Modello As Integer = 0, Optional Quadro As Integer = 0, Optional Pagina As Integer = 0) As Integer
        Dim Elenco As IQueryable(Of EvmeLin.Models.WTmpStampa)
        Try
            Using dbgen As New EvmeLin.APWGENContext(Parametri.ConnStringGen)
                Elenco = dbgen.WTmpStampas.Where(Function(x) x.Idutente = Parametri.IDUtente)
                If CodErogante > 0 Then Elenco = Elenco.Where(Function(x) x.CodErogante = CodErogante)
                If CodPercipiente > 0 Then Elenco = Elenco.Where(Function(x) x.CodDipendente = CodPercipiente)
                If Pagina > 0 Then Elenco = Elenco.Where(Function(x) x.Pagina = Pagina)
                If Modello > 0 Then Elenco = Elenco.Where(Function(x) x.Modello = Modello)
                If Quadro > 0 Then Elenco = Elenco.Where(Function(x) x.Quadro = Quadro)
                ContaRecord = Elenco.Count
            End Using
        Catch ex As Exception
            ' An error gives 0, the same result as a filter that matches no rows.
            ContaRecord = 0
        End Try

    End Function
    ''' <summary>
    ''' Groups the connection string and user id that scope every database call.
    ''' </summary>
    Private Structure SParametri
        Public ConnStringGen As String
        Public IDUtente As Integer
    End Structure
End Class
