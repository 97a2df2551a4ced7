' Keeps up to ten SQL server names under keys SVR01 to SVR10 of the INI section SERVERS, read and
' written at Application.ExecutablePath. CaricaListaServer fills the combo, skipping blank keys.
' SalvaServer writes a new name into the first blank key. The delete menu item blanks the matching
' keys and reloads the list. Every selection change raises SceltaEffettuata.
Imports APWUtility
Imports System.Windows.Forms

Public Class ucListaServerSQL
    Public Event SceltaEffettuata()
    Private m_Server As String

    Public Sub CaricaListaServer(ByVal ServerImpostato As String)
        Dim I As Integer
        Dim TmpServer As String
        Dim IndSvr As Integer = -1

        TmpServer = ""
        cmbServer.Items.Clear()
        ' Format(I, "00") builds the keys SVR01 to SVR10. Blank keys are skipped, so gaps left by
        ' deletions do not appear.
        For I = 1 To 10
            TmpServer = INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), "", "")
            If TmpServer <> "" Then
                cmbServer.Items.Add(TmpServer)
            End If
        Next I
        If cmbServer.Items.Count > 0 Then
            For I = 0 To cmbServer.Items.Count - 1
                ' The match ignores case, so "srv1" selects "SRV1".
                If UCase(cmbServer.Items(I).ToString) = UCase(ServerImpostato) Then
                    IndSvr = I
                    Exit For
                End If
            Next
        End If
        ' A lone server is selected even if it does not match. Otherwise, with no match, IndSvr
        ' stays -1 and nothing is selected.
        If cmbServer.Items.Count = 1 Then
            cmbServer.SelectedIndex = 0
        Else
            cmbServer.SelectedIndex = IndSvr
        End If

    End Sub

    Private Sub EliminaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminaToolStripMenuItem.Click
        Dim I As Integer
        Dim TmpServer As String

        If cmbServer.Text <> "" Then
            If MsgBoxResult.Yes = MsgBox("Si conferma l'eliminazione dalla lista del server " & cmbServer.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) Then
                For I = 1 To 10
                    TmpServer = INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), "", "")
                    ' NomeServer here is the property, which returns cmbServer.Text. Every key
                    ' whose value matches the shown name, ignoring case, is blanked.
                    If UCase(TmpServer) = UCase(NomeServer) Then
                        INIWrite(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), "", "")
                    End If
                Next I
                ' Reloading with "" leaves nothing selected unless exactly one server remains.
                CaricaListaServer("")
            End If
        End If
    End Sub

    Public Sub SalvaServer(ByVal NomeServer As String)
        Dim I As Integer
        Dim TmpServer As String

        TmpServer = ""
        For I = 1 To 10
            TmpServer = INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), "", "")
            ' The duplicate check ignores case, so saving "srv1" when "SRV1" exists does nothing.
            If UCase(TmpServer) = UCase(NomeServer) Then
                'gia salvato, esco
                Exit Sub
            End If
        Next I
        For I = 1 To 10
            TmpServer = INIRead(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), "", "")
            ' The first blank key wins. When all ten keys are filled, the name is not stored.
            If TmpServer = "" Then
                'libero
                INIWrite(Application.ExecutablePath, "SERVERS", "SVR" & Format(I, "00"), NomeServer, "")
                Exit For
            End If
        Next I

    End Sub

    Private Sub cmbServer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbServer.SelectedIndexChanged
        m_Server = cmbServer.Text

        ' This also fires on selection changes made from code, such as those in CaricaListaServer.
        RaiseEvent SceltaEffettuata()
    End Sub

    ''' <summary>
    ''' The getter reads the combo text, while the setter only stores m_Server. A value set here is
    ''' therefore not what the getter returns.
    ''' </summary>
    Public Property NomeServer As String
        Get
            Return cmbServer.Text
        End Get
        Set(value As String)
            m_Server = value
        End Set
    End Property

End Class
