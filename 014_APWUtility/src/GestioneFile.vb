Imports System.IO

'-------------------------------------------------------------------------------------
'   Operazioni elementari sui file
'-------------------------------------------------------------------------------------
Public Module GestioneFile

    ''' <summary>
    ''' Cancella il file se esiste. True quando, alla fine, il file non c'è più.
    ''' </summary>
    Public Function FileKill(ByVal PathFile As String) As Boolean
        If File.Exists(PathFile) Then File.Delete(PathFile)
        Return Not File.Exists(PathFile)
    End Function

    ''' <summary>
    ''' Tutto il testo del file.
    ''' </summary>
    Public Function FileRead(ByVal PathFile As String) As String
        Return File.ReadAllText(PathFile)
    End Function

    ''' <summary>
    ''' Scrive Testo nel file: con Sovrascrivi (il default) il file viene rifatto, altrimenti il
    ''' testo si aggiunge in coda.
    ''' </summary>
    Public Sub FileWrite(ByVal PathFile As String, ByVal Testo As String, Optional ByVal Sovrascrivi As Boolean = True)
        If Sovrascrivi Then
            File.WriteAllText(PathFile, Testo)
        Else
            File.AppendAllText(PathFile, Testo)
        End If
    End Sub

    Public Function FileExists(ByVal PathFile As String) As Boolean
        Return File.Exists(PathFile)
    End Function

    ''' <summary>
    ''' Crea la cartella (con le intermedie) se manca. True se alla fine la cartella esiste; un
    ''' errore di creazione dà False.
    ''' </summary>
    Public Function CheckMakeDir(ByVal Percorso As String) As Boolean
        Try
            If Not Directory.Exists(Percorso) Then Directory.CreateDirectory(Percorso)
            Return Directory.Exists(Percorso)
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
