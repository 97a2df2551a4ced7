''' <summary>
''' Initialises the server-setup user control with the fixed string "RalviLorPLUS" when the form
''' loads, and logs any exception through mdlEventi.RegistraEvento. The form closes when the control
''' raises either Chiudi or OK.
''' </summary>
Public Class frmImpostaServer
  Private Sub frmImpostaServer_Load(sender As System.Object, e As [System].EventArgs) Handles MyBase.Load
    Try
      UcImpostaServer1.Init("RalviLorPLUS")
    Catch ex As Exception
      mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "frmImpostaServer_Load - frmImpostaServer", ex.Message, True)
    End Try
  End Sub
  Private Sub UcImpostaServer1_Chiudi() Handles UcImpostaServer1.Chiudi
    Me.Close()
  End Sub
  Private Sub UcImpostaServer1_OK() Handles UcImpostaServer1.OK
    Me.Close()
  End Sub
End Class
