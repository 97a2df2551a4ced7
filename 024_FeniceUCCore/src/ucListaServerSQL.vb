' Keeps a combo box of server names in step with the SVR01 to SVR10 keys of the SERVERS section of
' an INI file. CaricaListaServer reads the slots and preselects a name. The menu handler blanks
' the matching slot and reloads the list. The shared SalvaServer writes a new name into a free
' slot. Every selection change stores the text in m_Server and raises SceltaEffettuata.
Imports APWUtilityCore.Ini_Log_File

Public Class ucListaServerSQL

    Public Event SceltaEffettuata()
    ''' <summary>
    ''' Nome Server
    ''' </summary>
    Private m_Server As String
    ''' <summary>
    ''' Percorso dell'EXE
    ''' </summary>
    Private m_ExePath As String

    ''' <summary>
    ''' Carica la lista dei servers presenti sul file SERVER.INI
    ''' </summary>
    ''' <param name="ExePath"></param>
    ''' <param name="ServerImpostato">indica se va impostato un server (tra quelli presenti nella lista)</param>
    Public Sub CaricaListaServer(ExePath As String, ServerImpostato As String)
        Dim ret As String
        Dim nRow As Integer = -1
        Dim ctr = 0
        m_ExePath = ExePath
        cmbServer.Items.Clear()
        ' Format(ctr, "00") builds the keys SVR01 through SVR10. Empty values are skipped, so gaps
        ' left by deletions never show as blank items.
        For ctr = 1 To 10
            ret = INIRead(m_ExePath, "SERVERS", "SVR" & Format(ctr, "00"), "", "")
            If ret <> "" Then
                cmbServer.Items.Add(ret)
            End If
        Next
        If cmbServer.Items.Count > 0 Then
            For a = 0 To cmbServer.Items.Count - 1
                ' The match ignores case, so "srv1" selects a stored "SRV1". If nothing matches,
                ' nRow stays -1.
                If cmbServer.Items(a).ToString.ToUpper = ServerImpostato.ToUpper Then
                    nRow = a
                    Exit For
                End If
            Next
        End If
        ' A list with one entry always selects it. Otherwise -1 clears the selection. A changed
        ' index runs cmbServer_SelectedIndexChanged, which raises SceltaEffettuata.
        If cmbServer.Items.Count = 1 Then cmbServer.SelectedIndex = 0 Else cmbServer.SelectedIndex = nRow
    End Sub

    Private Sub EliminaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminaToolStripMenuItem.Click
        Dim idx As Integer
        If cmbServer.Text <> "" Then
            If vbYes = MsgBox("Si conferma l'eliminazione dalla lista del server " & cmbServer.Text & "?", vbQuestion Or vbYesNo) Then
                For idx = 1 To 10
                    ' Each slot equal to the current text, ignoring case, is blanked rather than
                    ' removed, so the later slots keep their numbers.
                    If UCase(INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(idx, "00"), "", "")) = UCase(NomeServer) Then
                        'elimina la riga in oggetto
                        INIWrite(Application.ExecutablePath, "SERVERS", "SVR" & Format(idx, "00"), "", "")
                    End If
                Next
                Call CaricaListaServer(m_ExePath, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' If the name turns up before the first empty slot, nothing is written. Otherwise it goes into
    ''' that empty slot: with SVR01 and SVR02 filled and SVR03 empty, it goes to SVR03. If all ten
    ''' slots are filled, the name is not saved.
    ''' </summary>
    Public Shared Sub SalvaServer(NomeServer As String)
        Dim ServerLetto As String
        Dim ctr As Integer
        For ctr = 1 To 10
            ServerLetto = INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(ctr, "00"), "", "")
            If UCase(ServerLetto) = UCase(NomeServer) Then Exit For
            If ServerLetto = "" Then
                Call INIWrite(Application.ExecutablePath, "SERVERS", "SVR" & Format(ctr, "00"), NomeServer, "")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub cmbServer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbServer.SelectedIndexChanged
        m_Server = cmbServer.Text
        RaiseEvent SceltaEffettuata()
    End Sub
    Public Property NomeServer() As String
        Set(value As String)
            m_Server = value
            cmbServer.Text = value
        End Set
        Get
            NomeServer = cmbServer.Text
        End Get
    End Property
End Class
