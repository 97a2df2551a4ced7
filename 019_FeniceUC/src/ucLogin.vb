Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports APWUtility

Public Class ucLogin
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"

    ''' <summary>
    ''' Holds the logged-in user's identity, databases, server and level; only a successful
    ''' ControllaPWD fills it.
    ''' </summary>
    Public Structure T_Utente
        Dim IDUtente As Integer
        Dim name As String
        Dim DBLav As String
        Dim DBGen As String
        Dim svr As String
        Dim Liv As Long
    End Structure

    Dim Utente As T_Utente

    Private AdminPwd As String
    Private np As String
    Private con As SqlConnection
    Private erroreLogin As Boolean

    ''' <summary>
    ''' Level given to the built-in administrator login.
    ''' </summary>
    Const GlobLivello As Integer = 903

#End Region

#Region "Componenti grafici"

    Public Event e_logged()
    Public Event Esci()

#End Region

#Region "Proprietà pubbliche"

    ''' <summary>
    ''' Returns a copy of the structure, since T_Utente is a value type; before a successful login
    ''' its fields still hold their defaults.
    ''' </summary>
    Public Function GlobUtente() As T_Utente
        GlobUtente = Utente
    End Function

#End Region

#Region "procedure pubbliche"

    Public Sub Init(ByVal nomeProdotto As String, ByVal connectionString As String, _
                    Optional ByVal AdminPassword As String = "")


        Call Me.Pulsantiera.Init({}, {4, 4}, {My.Resources.OK24, My.Resources.Cancel24}, {"Effettua il login", "Annulla e chiude l'applicazione"}, {"LOGIN", "ANNULLA"}, 91, 0, 51)

        ' Disposing any earlier connection lets Init be called again without leaving the previous
        ' one open; Open is not caught here, so a failure reaches the caller of Init.
        If con IsNot Nothing Then con.Dispose()
        con = New System.Data.SqlClient.SqlConnection(connectionString)
        con.Open()

        np = nomeProdotto
        AdminPwd = AdminPassword

        ' Prefills the user name that ControllaPWD saved after the last successful
        ' non-administrator login.
        If GetSetting(nomeProdotto, "Settings", "User", "") <> "" Then
            txtNomeUtente.Text = GetSetting(nomeProdotto, "Settings", "User", "")
        Else
            txtNomeUtente.Text = ""
        End If

    End Sub

#End Region

#Region "procedure private"

    ''' <summary>
    ''' Releases the connection opened by Init when the control is disposed.
    ''' </summary>
    Private Sub ucLogin_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If con IsNot Nothing Then con.Dispose()
    End Sub

    Private Sub MsgPWD()
        MsgBox("Password non valida. Riprovare", vbCritical, "LOGIN")
        Me.txtPassword.Focus()
    End Sub

    Private Function ControllaPWD() As Boolean

        Dim nomeUtente As String
        Dim rs As SqlDataReader = Nothing
        Dim pwd As String
        Dim iRet As Boolean = False
        ' Reset on each attempt so the caller can tell an exception, already reported here, from
        ' rejected credentials.
        erroreLogin = False

        Try
            nomeUtente = Utilità.Nz(txtNomeUtente.Text, "", True)
            ' The administrator name is matched case-insensitively and is never looked up in
            ' A_Utenti; an empty AdminPassword disables this login entirely.
            If LCase(nomeUtente) = "administrator" Then

                If AdminPwd <> "" AndAlso txtPassword.Text = AdminPwd Then
                    Utente.IDUtente = 0
                    Utente.name = "administrator"
                    Utente.svr = GetSetting(np, "Settings", "Server", "")
                    Utente.DBGen = "APWGEN"
                    Utente.DBLav = "APWCORRENTE"
                    Utente.Liv = GlobLivello
                    iRet = True
                End If

            Else ' non è l'amministratore
                ' The user name goes in as a SQL parameter rather than being concatenated into the
                ' query text.
                Call EseguiSQLRS("SELECT * FROM A_Utenti WHERE UserName = @UserName", rs, con, "@UserName", nomeUtente)
                If rs.Read Then
                    If Not Utilità.Nz(rs("Inibito"), False, True) Then

                        pwd = Utilità.Nz(rs("Password"), "", True)

                        ' The stored value is compared with the encoding from CreaStr, which also
                        ' depends on the typed user name, so the same password yields different
                        ' stored values for different users.
                        iRet = (pwd = CreaStr(txtPassword.Text))

                        If iRet Then
                            Utente.IDUtente = Utilità.Nz(rs("IdUtente"), -1, True)
                            Utente.name = txtNomeUtente.Text
                            Utente.svr = GetSetting(np, "Settings", "Server", "")
                            Utente.DBGen = "APWGEN"
                            Utente.DBLav = Utilità.Nz(rs("DBLavoro"), "APWCORRENTE", True)
                            Utente.Liv = Utilità.Nz(rs("Livello"), -1, True)
                            Call SaveSetting(np, "Settings", "User", txtNomeUtente.Text)
                        End If
                    Else
                        MsgBox("Utente temporaneamente inibito. Contattare l'amministratore!", vbCritical, "LOGIN")
                    End If
                Else
                    MsgBox("Nome utente non valido!", vbCritical, "LOGIN")
                End If
                ' Closed here on the normal path; the Finally block covers an exception that skips
                ' this line.
                rs.Close()
            End If

            Return iRet

        Catch ex As Exception
            ' The function then ends without a Return and so yields False.
            erroreLogin = True
            MsgBox(ex.Message & vbNewLine & "in procedure ControllaPWD")
        Finally
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Function


    Private Function SommaNomeUtente() As String
        Dim i As Long
        Dim la As String
        Dim s As Long

        ' Upper-casing makes the checksum independent of how the user name is capitalised.
        la = UCase(Utilità.Nz(Me.txtNomeUtente.Text, "", True))

        For i = 1 To Len(la)
            s = s + Asc(Mid(la, i, 1))
        Next i

        ' Keeps the sum in 0 to 65535; for example "AB" sums 65 + 66 = 131, which this step leaves
        ' unchanged.
        s = s Mod 65536
        SommaNomeUtente = Utilità.GenerateReverseHex(s)
        ' Left-pads results of one to three characters with zeros to four characters; results of
        ' four or more characters are kept as they are.
        Select Case Len(SommaNomeUtente)
            Case 1
                SommaNomeUtente = "000" & SommaNomeUtente
            Case 2
                SommaNomeUtente = "00" & SommaNomeUtente
            Case 3
                SommaNomeUtente = "0" & SommaNomeUtente
            Case 4
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' On failure the message is shown and rs keeps whatever it held before, which callers must
    ''' allow for.
    ''' </summary>
    Public Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader, ByVal cn As SqlConnection)

        Dim cmd As SqlCommand

        Try

            cmd = cn.CreateCommand
            cmd.CommandText = stSQL
            rs = cmd.ExecuteReader

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub EseguiSQLRS(ByVal stSQL As String, ByRef rs As SqlDataReader, ByVal cn As SqlConnection, _
                            ByVal nomeParametro As String, ByVal valoreParametro As Object)

        Dim cmd As SqlCommand

        Try

            cmd = cn.CreateCommand
            cmd.CommandText = stSQL
            cmd.Parameters.AddWithValue(nomeParametro, valoreParametro)
            rs = cmd.ExecuteReader

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Function CreaStr(ByVal Nome As String) As String
        Dim i As Long
        Dim NewStr As String
        NewStr = ""
        For i = 1 To Len(Nome)
            ' Each character code of the password is passed to GenerateReverseHex and the pieces
            ' are joined in order, after the user-name prefix from SommaNomeUtente.
            NewStr = NewStr & Utilità.GenerateReverseHex(Asc(Mid(Nome, CInt(i), 1)))
        Next i
        CreaStr = SommaNomeUtente() & NewStr
    End Function

#End Region

    Public Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case 1
                If ControllaPWD() Then
                    RaiseEvent e_logged()
                ElseIf Not erroreLogin Then
                    Call MsgPWD()
                End If

            Case 2
                RaiseEvent Esci()
        End Select
    End Sub

#Region "Gestione eventi"
    ''' <summary>
    ''' Overwrites any typed password with the current user name.
    ''' </summary>
    Public Sub CompilaPassword()
        txtPassword.Text = txtNomeUtente.Text
    End Sub

#End Region

End Class
