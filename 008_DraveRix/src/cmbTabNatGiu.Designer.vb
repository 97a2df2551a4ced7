<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cmbTabNatGiu
    Inherits ucComboBox

    'Annotazioni necessarie di Progettazione Controllo Utente.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Controllo Utente.
    'Può essere modificata utilizzando Progettazione Controllo Utente.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        AutoScaleMode = AutoScaleMode.Font
    End Sub
End Class
