' Fills a combo box with relationship codes shown as "code - description", plus a "00 - Nessuno"
' entry, and keeps a tooltip matched to the shown text. Init loads the list and sets the first
' tooltip, and the TextChanged handler refreshes it. The font and binding properties forward to
' the combo.
Imports EvmeLin

Public Class ucListaTipoRapporto
  Private mConnstring As String
  Private TipoRappTA

  Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
    If Larghezza > 0 Then
      Me.cmbTipoRapp.Width = Larghezza
    End If
    mConnstring = ConnString
    Try
      Using ctx1 As New APWGENContext(ConnString)

        ' The "00" entry is built once per row, and Union keeps one copy because Key fields
        ' compare by value, so an empty table gives no such entry. Items sort by display text,
        ' while Codice is the bound value.
        TipoRappTA = ctx1.TTabEmensTipoRapps.AsEnumerable().Select(Function(a) New With {Key .Codice = "00", Key .Descri = "", Key .C = "00 - Nessuno"}).Union(ctx1.TTabEmensTipoRapps.Select(Function(a) New With {Key .Codice = a.Codice, Key .Descri = a.Descri, Key .C = a.Codice & " - " & a.Descri})).OrderBy(Function(a) a.C).ToList
        cmbTipoRapp.ItemsValueMember = "Codice"
        cmbTipoRapp.ItemsDisplayMember = "C"
        cmbTipoRapp.ItemsDataSource = TipoRappTA
      End Using
      C1SuperTooltip1.SetToolTip(cmbTipoRapp, cmbTipoRapp.Text)
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Runs on each text change so the tooltip always repeats what the combo now displays.
  ''' </summary>
  Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbTipoRapp.TextChanged
    C1SuperTooltip1.SetToolTip(cmbTipoRapp, sender.text)
  End Sub

  Public Property ImpostaFont() As Font
    Get
      Return Me.cmbTipoRapp.Font
    End Get
    Set(ByVal value As System.Drawing.Font)
      Me.cmbTipoRapp.Font = value
    End Set
  End Property
  Public Property DataSource
    Get
      Return Me.cmbTipoRapp.DataSource
    End Get
    Set(ByVal value)
      Me.cmbTipoRapp.DataSource = value
    End Set
  End Property
  Public Property DataMember() As String
    Get
      Return Me.cmbTipoRapp.DataMember
    End Get
    Set(ByVal value As String)
      Me.cmbTipoRapp.DataMember = value
    End Set
  End Property
End Class
