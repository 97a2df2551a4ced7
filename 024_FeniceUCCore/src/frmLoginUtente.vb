''' <summary>
''' A modal login dialog that wraps the CLogin control. Init configures CLogin, enforces a minimum
''' size of 297x225, shows the form modally and returns True only if CLogin raised e_logged. After a
''' True result, DatiLogin holds the entered credentials; the Esci event or a failure gives False.
''' The background image is stored by Init and applied in Load, which runs during ShowDialog.
''' </summary>
Public Class frmLoginUtente

#Region "Dichiarazione variabili"

	''' <summary>
	''' Init's result. It stays False unless Loggato runs before the form closes.
	''' </summary>
	Private mExit As Boolean

    ''' <summary>
    ''' Filled only by Loggato, so its fields stay Nothing after a failed or cancelled login.
    ''' </summary>
    Private m_DatiLogin As New T_DatiLogin

	Private mImgSfondo As Drawing.Image
	Private Const MinWidth As Integer = 297
	Private Const MinHeight As Integer = 225

#Region "classe T_DatiLogin"
    Public Class T_DatiLogin
        Public UserName As String
        Public Password As String
    End Class
#End Region

#End Region

#Region "Inizializzazione"

	Public Function Init(ByVal IMGSfondo As Drawing.Image, _
			Optional ByVal UsernameDefault As String = "", _
			Optional ByVal sCaption As String = "LOGIN", _
			Optional ByVal icona As Drawing.Icon = Nothing, _
			Optional ByVal Width As Integer = 297, Optional ByVal Height As Integer = 225, _
			Optional ByVal TextColor As Color = Nothing) As Boolean

		Try

			' IMMAGINE
			mImgSfondo = IMGSfondo
			CLogin.Init(TextColor, UsernameDefault)
			If Not IsNothing(icona) Then
				Me.Icon = icona
			End If

			' CAPTION
			Me.Text = sCaption

			' DIMENSIONI
			Dim nsize As Size
			' Sizes below the minimum are raised to it, e.g. a width of 200 becomes 297.
			nsize.Width = Math.Max(MinWidth, Width)
			nsize.Height = Math.Max(MinHeight, Height)
			Me.Size = nsize

			' Blocks until Loggato or UcLogin_Esci closes the form.
			Me.ShowDialog()

		Catch ex As Exception
			' The error is only shown in a message box, and the function still returns mExit.
			MsgBox(ex.Message & " in Function Init")
		End Try

		Return mExit

	End Function

#End Region

#Region "Ritorno dei parametri d'accesso"

    Public ReadOnly Property DatiLogin() As frmLoginUtente.T_DatiLogin
        Get
            Return m_DatiLogin

        End Get
    End Property

#End Region

#Region "Gestione dei Keypress"

	Private Sub frmLogin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
		If e.Shift Then
			' Shift+Space calls CompilaPassword and then sends button 1, the same button that
			' Enter sends in KeyDown.
			If e.KeyCode = System.Windows.Forms.Keys.Space Then
				'Comportamento spazio come nella form originale
				CLogin.CompilaPassword()
				CLogin.Pulsantiera_TastoPremuto(1)
			End If
		End If
	End Sub

	Private Sub frmLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If e.KeyCode = System.Windows.Forms.Keys.Enter Then
			CLogin.Pulsantiera_TastoPremuto(1)
		End If
	End Sub

#End Region

#Region "Gestione interfaccia utente"

	''' <summary>
	''' Copies the credentials before closing, so that DatiLogin can be read once Init returns True.
	''' </summary>
	Private Sub Loggato() Handles CLogin.e_logged
        With m_DatiLogin
            .UserName = CLogin.Username
            .Password = CLogin.Password
        End With
        mExit = True
		Me.Close()
	End Sub

	Private Sub UcLogin_Esci() Handles CLogin.Esci
		mExit = False
		Me.Close()
	End Sub

#End Region

#Region "Gestione Immagine di sfondo"

	Private Sub frmLoginUtente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.BackgroundImage = mImgSfondo
	End Sub

#End Region

End Class
