' Reads, writes and deletes configuration values in a general database table, where each row is
' identified by a key plus a user ID. User 0 is used when no ID is passed. Each method opens its
' own context from the connection string given to the constructor. SetValore writes by calling
' DeleteValore first and then inserting a fresh row. Every method catches its own exceptions and
' reports them through Utilità.StampaErr: GetValore then falls back to the default, and the other
' two return False.
Imports System
Imports EvmeLin
Imports EvmeLin.Models
Imports System.Collections.Generic
Imports System.Linq
Imports APWUtilityCore

Public Class ClsTBConf
    '--------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Gestione dei parametri salvati su db generale
    ''' </summary>
    ''' <remarks></remarks>
    '--------------------------------------------------------------------------------------------------------
    Dim GlobConnStringGEN As String

    '------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Costruttore con stringa di connessione
    ''' </summary>
    ''' <remarks></remarks>
    '------------------------------------------------------------------------------------------------------------
    Sub New(ConnStringGEN As String)
        GlobConnStringGEN = ConnStringGEN
    End Sub

    '--------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Restituisce il valore della Chiave segnalata
    ''' </summary>
    ''' <param name="Chiave"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '--------------------------------------------------------------------------------------------------------
    Function GetValore(ByVal Chiave As String, Optional ByVal IDUtente As Integer = 0, Optional ByVal _default As String = "") As String
        ' Starts as the caller's default and is returned unchanged when no row matches or the
        ' query throws.
        Dim _ris As String = _default
        Try
            Using db As APWGENContext = New APWGENContext(GlobConnStringGEN)
                ' A row matches only when both key and user ID are equal, so a value saved for
                ' user 5 is not found by a call that uses the default user 0.
                Dim uc As ATbconf = db.ATbconfs.FirstOrDefault(Function(x) x.Chiave.Equals(Chiave) And x.Idutente.Equals(IDUtente))
                If Not IsNothing(uc) Then
                    ' Once a row is found, _ris takes whatever Nz returns, so a stored row
                    ' overrides _default even when its value is empty.
                    _ris = Utilità.Nz(uc.Valore, "", True)
                End If
            End Using
        Catch ex As Exception
            Utilità.StampaErr(ex.Message & " in procedure GetValore of clsTBConf", "", "", "")
        End Try
        Return _ris
    End Function

    '--------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Imposta il valore di una determinata chiave
    ''' </summary>
    ''' <param name="Chiave"></param>
    ''' <param name="valore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '--------------------------------------------------------------------------------------------------------
    Function SetValore(ByVal Chiave As String, valore As String, Optional ByVal IDUtente As Integer = 0) As Boolean
        Dim _ris As Boolean = False
        Try
            'sicuramente meglio cancellare
            If Not DeleteValore(Chiave, IDUtente) Then Return False
            ' The delete was already committed in its own context, so the two steps are not
            ' atomic: if this insert fails, the key stays deleted.
            Using db As APWGENContext = New APWGENContext(GlobConnStringGEN)
                '-------------------------------------------------------------
                'lo aggiungiamo comunque
                '-------------------------------------------------------------
                Dim uc As ATbconf = New ATbconf() With {.Idutente = IDUtente, _
                                                    .Chiave = Chiave, _
                                                   .Valore = valore}
                db.ATbconfs.Add(uc)
                ' A failure here is caught below and turns the result into False.
                db.SaveChanges()
            End Using
            _ris = True
        Catch ex As Exception
            _ris = False
            Utilità.StampaErr(ex.Message & " in procedure SetValore of clsTBConf", "", "", "")
        End Try
        Return _ris
    End Function

    '--------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Cancella il valore
    ''' </summary>
    ''' <param name="Chiave"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '--------------------------------------------------------------------------------------------------------
    Function DeleteValore(ByVal Chiave As String, Optional ByVal IDUtente As Integer = 0) As Boolean
        Dim _ris As Boolean = False
        Try
            Using db As APWGENContext = New APWGENContext(GlobConnStringGEN)
                ' Only the first matching row is taken, so only one row is removed per call.
                Dim uc As ATbconf = db.ATbconfs.FirstOrDefault(Function(x) x.Chiave.Equals(Chiave) And x.Idutente.Equals(IDUtente))
                If Not IsNothing(uc) Then
                    db.Remove(uc)
                    db.SaveChanges()
                End If
            End Using
            ' Reached both after a removal and when nothing matched, so True means "no exception",
            ' not "a row was deleted".
            _ris = True
        Catch ex As Exception
            _ris = False
            Utilità.StampaErr(ex.Message & " in procedure DeleteValore of clsTBConf", "", "", "")
        End Try
        Return _ris
    End Function


End Class
