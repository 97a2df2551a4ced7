''' <summary>
''' Loads every row of T_CampiDP, ordered by IDDP, into L_CampiDP after clearing it, building one
''' T_CampiDP per row. Text columns are trimmed as they are read. Errors are appended to
''' Costanti_VarGlob.ListaErrori instead of propagating, and the data reader is closed in Finally.
''' </summary>
Public Class cls_CampiDP
    Public Structure T_CampiDP
        Dim IDDP As Integer
        Dim Deco As String
        Dim Campo As String
        Dim Tipo As String
        Dim Lung As Integer
        Dim Note As String
        '******************************************
        'DESCRIZIONE: se vero disattivo controllo *
        'DATA CREAZIONE: 13/07/2023               *
        'DATA INSERIMENTO: 13/07/2023             *
        '******************************************
        Dim DisattivaSelettivo As Boolean
    End Structure

    Public L_CampiDP As List(Of T_CampiDP)

    Public Sub New()
        L_CampiDP = New List(Of T_CampiDP)
    End Sub

    Public Sub CaricaDati()
        Dim Tmp As T_CampiDP
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM T_CampiDP ORDER BY IDDP"
            L_CampiDP.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.IDDP = rsTB1("IDDP")
                Tmp.Deco = Trim(APWUtility.Utilità.Nz(rsTB1("Deco"), "", True))
                Tmp.Campo = Trim(APWUtility.Utilità.Nz(rsTB1("Campo"), "", True))
                ' Nz receives 'N' as the default for Tipo, rather than the empty string the other
                ' text columns get.
                Tmp.Tipo = Trim(APWUtility.Utilità.Nz(rsTB1("Tipo"), "N", True))
                ' Lung and DisattivaSelettivo are not trimmed, and they get the numeric 0 and the
                ' Boolean False as their Nz defaults.
                Tmp.Lung = APWUtility.Utilità.Nz(rsTB1("Lung"), 0, True)
                Tmp.Note = Trim(APWUtility.Utilità.Nz(rsTB1("Note"), "", True))
                Tmp.DisattivaSelettivo = APWUtility.Utilità.Nz(rsTB1("DisattivaSelettivo"), False, True)
                L_CampiDP.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati of cls_CampiDP")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub
End Class
