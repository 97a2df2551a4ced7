''' <summary>
''' Lets the user choose a path, either with a folder dialog or by typing it into txtPercorso. The
''' path is checked after browsing and whenever the text box validates. Empty text passes without
''' raising any event. A path that exists as a folder or a file is stored and raises
''' EPercorsoSelezionato. Any other path colours the box light coral, shows a message and cancels
''' validation, so focus stays in the box. Testo sets the group box caption.
''' </summary>
Public Class ucSelezionePercorso

    Private m_Percorso As String
    Public Event EPercorsoSelezionato(Percorso As String)

    Private Sub btnPercorso_Click(sender As Object, e As EventArgs) Handles btnPercorso.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtPercorso.Text = FolderBrowserDialog1.SelectedPath
            ValidaPercorso()
        End If
    End Sub

    Private Function ValidaPercorso() As Boolean
        ValidaPercorso = True

        txtPercorso.BackColor = Color.White
        ' The stored path is cleared on every check and is set again only when the path is valid.
        m_Percorso = String.Empty

        If txtPercorso.Text <> String.Empty Then
            If PercorsoValido() Then
                m_Percorso = txtPercorso.Text
                ' The event passes the text box contents, read through PercorsoSelezionato.
                RaiseEvent EPercorsoSelezionato(PercorsoSelezionato)
            Else
                txtPercorso.BackColor = Color.LightCoral
                ValidaPercorso = False
                Utilita.FinestraMessaggio("Percorso non valido!", MsgBoxStyle.Exclamation, "Percorso", 0, 14.0F, True, False, "", "", "", "", "")
            End If
        End If
    End Function

    Private Sub txtPercorso_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles txtPercorso.Validating
        If Not ValidaPercorso() Then
            e.Cancel = True
        End If
    End Sub

    Private Function PercorsoValido() As Boolean
        Return IO.Directory.Exists(txtPercorso.Text) OrElse IO.File.Exists(txtPercorso.Text)
    End Function

    Public Property PercorsoSelezionato As String
        Get
            Return txtPercorso.Text
        End Get
        Set(value As String)
            ' Setting the path in code does not validate it or raise the event.
            txtPercorso.Text = value
        End Set
    End Property

    Public Property Testo As String
        Get
            Return GBPercorso.Text
        End Get
        Set(value As String)
            GBPercorso.Text = value
        End Set
    End Property

End Class
