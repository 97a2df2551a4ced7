Imports APWUtility.Strutture

Public Class frmLoginUtente
    ''' <summary>
    ''' Returns True only when the login control raised e_logged. After Esci, or after an error
    ''' caught here, the result is whatever mExit holds, which is False on a fresh form. GlobUtente
    ''' is written back only if ShowDialog returns without throwing.
    ''' </summary>
    Public Function Init(ByRef GlobUtente As T_Utente, NomeProgramma As String, ConnectionString As String, AdminPassword As String, Optional icona As Icon = Nothing) As Boolean

        Try
            m_GlobUtente = GlobUtente

            With CLogin
                .Init(NomeProgramma, ConnectionString, AdminPassword)
                If Not IsNothing(icona) Then
                    Me.Icon = icona
                End If

                Call Me.ShowDialog()

                GlobUtente = m_GlobUtente

            End With

        Catch ex As Exception
            MsgBox(ex.Message & " in Function Init")
        End Try

        Return mExit

    End Function

    ''' <summary>
    ''' Copies five fields from the control's user into m_GlobUtente, which Init then hands back to
    ''' the caller.
    ''' </summary>
    Private Sub Loggato() Handles CLogin.e_logged
        Me.m_GlobUtente.IDUtente = CLogin.GlobUtente.IDUtente
        Me.m_GlobUtente.name = CLogin.GlobUtente.name
        Me.m_GlobUtente.DBLav = CLogin.GlobUtente.DBLav
        Me.m_GlobUtente.Liv = CLogin.GlobUtente.Liv
        Me.m_GlobUtente.svr = CLogin.GlobUtente.svr
        mExit = True
        Me.Close()
    End Sub

    Private Sub UcLogin_Esci() Handles CLogin.Esci
        mExit = False
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shift+Space fills the password through the control and then triggers its first button, as a
    ''' login shortcut.
    ''' </summary>
    Private Sub frmLogin_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.Shift = True Then
            If e.KeyCode = Keys.Space Then
                CLogin.CompilaPassword()
                CLogin.Pulsantiera_TastoPremuto(1)
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter acts like pressing the control's first button.
    ''' </summary>
    Private Sub frmLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            CLogin.Pulsantiera_TastoPremuto(1)
        End If
    End Sub


    Private m_GlobUtente As APWUtility.Strutture.T_Utente
    Private mExit As Boolean

End Class
