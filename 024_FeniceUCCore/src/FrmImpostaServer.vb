''' <summary>
''' Modal dialog that hands the product name and executable path to UcImpostaServer1 on load, then
''' records which of its two events closed the form so Init can return that code.
''' </summary>
Public Class frmImpostaServer
	Private m_NomeProdotto As String
	Private m_ExePath As String
	Private m_Evento As Integer

	''' <summary>
	''' Shows the dialog modally and returns 1 for OK, 2 for Close, or 0 if neither event fired.
	''' </summary>
	Public Function Init(ByVal NomeProdotto As String, ByVal ExePath As String) As Integer

		m_NomeProdotto = NomeProdotto
		m_ExePath = ExePath
		Me.ShowDialog()
		Return m_Evento
	End Function

	Private Sub frmImpostaServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			Me.UcImpostaServer1.Init(m_NomeProdotto, m_ExePath)
		Catch ex As Exception
			MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			' A failed load closes without setting m_Evento, so Init returns 0.
			Me.Close()
		End Try
	End Sub

	Private Sub UcImpostaServer1_Chiudi() Handles UcImpostaServer1.Chiudi
		m_Evento = 2
		Me.Close()
	End Sub

	Private Sub UcImpostaServer1_OK() Handles UcImpostaServer1.OK
		m_Evento = 1
		Me.Close()
	End Sub
End Class
