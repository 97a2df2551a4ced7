''' <summary>
''' Opens a data reader on one row of A_GlobSetup and leaves it in the public field rsGlobSetup, for
''' callers to read columns from. Init tries the user's own row, optionally narrowed to a section,
''' then the row with ID 0, then the first row of the table. Each failed attempt closes its reader
''' before the next query runs.
''' </summary>
Public Class cls_GlobSetup
    Public rsGlobSetup As SqlClient.SqlDataReader

    Public Sub New()
        'codice del costruttore
    End Sub

    Public Sub Init(Optional IDUtente As Integer = 0, Optional Sezione As Integer = SezioneOpzioniUtente.Nessuna)
        Dim StrSQL As String
        Dim rsTrov As Boolean

        rsTrov = False

        Try
            Dim SelezSezione As String
            SelezSezione = ""
            ' Each section adds a condition that at least one of its columns is filled. For
            ' IDUtente 5 and INPS, the query becomes WHERE ID = 5 AND ((ISNULL(T9, '') <> '') OR
            ' (ISNULL(T10, '') <> '')).
            Select Case Sezione
                Case SezioneOpzioniUtente.Nessuna
                    SelezSezione = ""
                Case SezioneOpzioniUtente.INPS
                    'questi campi in opporsizione
                    SelezSezione = " AND ((ISNULL(T9, '') <> '') OR (ISNULL(T10, '') <> '')) "
                Case SezioneOpzioniUtente.Enpals
                    'questi campi in opporsizione
                    SelezSezione = " AND ((ISNULL(T5, '') <> '') OR (ISNULL(n6, 0) <> 0)) "
                Case SezioneOpzioniUtente.F24770
                    'questi campi in opporsizione
                    SelezSezione = " AND ((ISNULL(ST1, '') <> '') OR (ISNULL(ST2, '') <> '') OR (ISNULL(ST3, '') <> '')) "
            End Select

            If IDUtente > 0 Then
                StrSQL = "SELECT * FROM A_GlobSetup WHERE ID = " & IDUtente & SelezSezione
                mdlUtilDatabase.EseguiSQLRS(StrSQL, rsGlobSetup, GlobGen.CreateCommand())
                If rsGlobSetup.Read Then
                    rsTrov = True
                Else
                    rsGlobSetup.Close()
                End If
            End If

            ' The fallbacks ignore Sezione, and an IDUtente of 0 or less goes straight to them.
            ' When a row is found here or above, Read has already been called, so the reader sits
            ' on that row. After the TOP 1 query, Read is not called.
            If rsTrov = False Then
                StrSQL = "SELECT * FROM A_GlobSetup WHERE ID = 0"
                mdlUtilDatabase.EseguiSQLRS(StrSQL, rsGlobSetup, GlobGen.CreateCommand())
                If rsGlobSetup.Read Then
                    rsTrov = True
                Else
                    rsGlobSetup.Close()
                End If
            End If

            If rsTrov = False Then
                StrSQL = "SELECT TOP 1 * FROM A_GlobSetup"
                mdlUtilDatabase.EseguiSQLRS(StrSQL, rsGlobSetup, GlobGen.CreateCommand())
            End If
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in Init of cls_GlobSetup")
        End Try
    End Sub

    Public Enum SezioneOpzioniUtente
        Nessuna = 0
        INPS = 1
        Enpals = 2
        F24770 = 3
    End Enum
End Class
