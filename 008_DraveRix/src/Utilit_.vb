' Shared helpers that convert spreadsheet column letters to zero-based indexes, store and read
' default folder paths in the per-user settings store, gate features on an enablement string,
' launch an external executable and look up a municipality code through the Entity Framework
' context. Every routine except the column converter catches exceptions and passes the message
' plus its own name to StampaErr, so callers get the routine's current result instead of an
' exception. SetPercorsoDefault and GetPercorsoDefault use the same "Percorsi" section keyed by
' product name, so a path written by one is found by the other when the same product name is
' passed.
Imports Microsoft.EntityFrameworkCore
Imports FeniceUCCore

Public Module Utilità


    ''' <summary>
    ''' Reads the letters as a base-26 number with A=1 to Z=26, then subtracts one for a zero-based
    ''' index: "AB" gives 1, then 1*26+2 = 28, returned as 27; "a" is uppercased and returns 0.
    ''' </summary>
    Public Function ExcelColumnToIndex(ByVal col As String) As Integer
        col = col.ToUpper.Trim
        Dim x As Integer = 0

        For i As Integer = 0 To col.Length - 1
            x = ((x * 26) + (Asc(col(i)) - Asc("A"c) + 1))
        Next

        Return x - 1
    End Function

    ''' <summary>
    ''' The value is saved only when the configuration lookup for PercorsoNoMemorizzUltimo returns
    ''' 0; any other result leaves the stored path as it was.
    ''' </summary>
    Public Sub SetPercorsoDefault(ByVal ChiaveRegistro As String, ByVal valore As String, ByVal ConnStringGen As String, ByVal NomeProdotto As String)
        Dim cls_ct As New ClsTBConf(ConnStringGen)
        Try
            If cls_ct.GetValore("PercorsoNoMemorizzUltimo", 0, CStr(0)) = 0 Then SaveSetting(NomeProdotto, "Percorsi", ChiaveRegistro, valore)
        Catch ex As Exception
            StampaErr(0, ex.Message & " in SetPercorsoDefault of Utilità", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Any non-empty string counts as enabled, whatever it contains; because VB string comparison
    ''' treats Nothing as equal to String.Empty, Nothing is refused as well.
    ''' </summary>
    Public Function UtenteAbilitato(Abilitazione As String, Optional ByVal msg As Boolean = True) As Boolean
        Dim myabil As Boolean
        Try
            If Abilitazione <> String.Empty Then 'Abilitazione stringa vuota il Cliente non è abilitato
                myabil = True
            Else
                myabil = False
                If msg Then
                    GestioneMessaggi.FinestraMessaggio("Funzione soggetta ad abilitazione!" & vbCrLf & vbCrLf & "Contattate il vostro rivenditore.", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                End If
            End If
        Catch ex As Exception
            StampaErr(0, ex.Message & " in UtenteAbilitato of Utilità", "", "")
        End Try
        Return myabil
    End Function

    Public Sub AvviaAPPService(ByVal APPService As String, ByVal IDUtente As Integer, ByVal svr As String, ByVal DBGen As String)
        Try
            If IO.File.Exists(APPService) Then
                ' The three values go out as one comma-joined argument string, so user 7, server
                ' S1 and database G give "7,S1,G".
                Process.Start(APPService, IDUtente & "," & svr & "," & DBGen)
            Else
                GestioneMessaggi.FinestraMessaggio("Applicazione di esecuzione non disponibile!", MsgBoxStyle.Exclamation, "", 0, 14.0F, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception
            StampaErr(0, ex.Message & " in AvviaAPPService of Utilità", "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Falls back in three steps: the requested key, then the shared ExpGenerali key in the same
    ''' section, then ValDefault.
    ''' </summary>
    Public Function GetPercorsoDefault(ByVal ChiaveRegistro As String, Optional ValDefault As String = "", Optional ByVal NomeProdotto As String = "ALAPAGPLUS") As String
        Dim MySetting As String = String.Empty
        Try
            MySetting = GetSetting(NomeProdotto, "Percorsi", ChiaveRegistro, "")

            If MySetting = String.Empty Then
                MySetting = GetSetting(NomeProdotto, "Percorsi", "ExpGenerali", "")
            End If
            If MySetting = String.Empty Then
                MySetting = ValDefault
            End If
        Catch ex As Exception
            StampaErr(0, ex.Message & " in GetPercorsoDefault of Utilità", "", "")
        End Try
        Return MySetting
    End Function

    Public Function EstraiCodiceComune(ByVal ConnStringGen As String, ByVal Comune As String, Optional ByVal Provincia As String = "")
        Dim CodiceComune As String = String.Empty
        Try
            Using CtxGEN As New EvmeLin.APWGENContext(ConnStringGen)
                Dim DbSetComuni As DbSet(Of EvmeLin.Models.CoComuni)
                DbSetComuni = CtxGEN.CoComunis
                Dim dbs = DbSetComuni.Where(Function(x) x.Comune.Equals(Comune) Or x.Comune1.Equals(Comune) Or x.Comune2.Equals(Comune))
                If dbs.Any Then
                    ' The province filter is skipped for EE and for blank values; when it is
                    ' applied and nothing matches, the result stays empty instead of falling back
                    ' to the unfiltered matches.
                    If Provincia.Trim <> "EE" And Provincia.Trim <> String.Empty Then
                        dbs = dbs.Where(Function(x) x.Provincia.Equals(Provincia))
                    End If
                    If dbs.Any Then
                        CodiceComune = dbs(0).Codice
                    End If
                End If
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in EstraiCodiceComune of Utilità", "", "")
        End Try
        Return CodiceComune
    End Function


End Module
