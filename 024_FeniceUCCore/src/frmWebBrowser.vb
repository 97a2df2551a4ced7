''' <summary>
''' Shows a page in a WebView2 control, with a button bar built in Init that offers refresh, close
''' and print. Init sets the title and Source before showing the form. The bar's TastoPremuto event
''' passes a button number, and the handler picks the action from it.
''' </summary>
Public Class frmWebBrowser

    ''' <summary>
    ''' The values match the first numbers given to clsButtonProperty in Init.
    ''' </summary>
    Private Enum E_Tasti
        Aggiorna = 1
        Chiudi = 2
        Stampa = 3
    End Enum


    Public Sub Init(TitoloForm As String, URL As System.Uri)
        Dim Btn As New List(Of clsButtonProperty)
        Btn.Add(New clsButtonProperty(1, "Aggiorna", 5, Nothing, "Aggiorna", "Aggiorna la pagina"))
        Btn.Add(New clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra"))
        Btn.Add(New clsButtonProperty(3, "Stampa", 5, Nothing, "Stampa", "Stampa la pagina"))
        Pulsantiera.Configura(Btn, 112, 0, 51)
        Me.Text = TitoloForm
        WebView1.Source = URL
        Me.Show()
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case E_Tasti.Aggiorna
                ' Refresh is skipped until the control's CoreWebView2 exists.
                If WebView1.CoreWebView2 IsNot Nothing Then
                    WebView1.Reload()
                End If
            Case E_Tasti.Chiudi
                Me.Close()
            Case E_Tasti.Stampa

                ' The print script runs in the page and its task is not awaited.
                WebView1.ExecuteScriptAsync("window.print();")
        End Select
    End Sub
End Class
