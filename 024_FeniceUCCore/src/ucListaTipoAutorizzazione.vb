' Fills a combo box with the permit-type values read from the database, with a blank entry ahead
' of them. It also exposes the combo's font and binding properties so a host form can bind the
' chosen value. Call Init before use.
Imports EvmeLin

Public Class ucListaTipoAutorizzazione
  Public Event SceltaEffettuata(Focused As Boolean)
  Private mConnstring As String

  Private AutorizzazioniTA
  Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
    If Larghezza > 0 Then
      Me.cmbAutorizzazioni.Width = Larghezza
    End If
    mConnstring = ConnString
    Try
      Using ctx1 As New APWGENContext(ConnString)
        ' The blank entry is built once per table row on the client, and Union keeps one copy of
        ' it and of each repeated type, since Key fields compare by value. An empty table gives no
        ' blank entry, and sorting puts the empty string first.
        AutorizzazioniTA = ctx1.CoTipoAutorizzaziones.AsEnumerable().Select(Function(a) New With {Key .TipoPermessoSoggiorno = String.Empty}).Union(ctx1.CoTipoAutorizzaziones.Select(Function(a) New With {Key .TipoPermessoSoggiorno = a.TipoPermessoSoggiorno})).OrderBy(Function(a) a.TipoPermessoSoggiorno).ToList
        cmbAutorizzazioni.ItemsValueMember = "TipoPermessoSoggiorno"
        cmbAutorizzazioni.ItemsDisplayMember = "TipoPermessoSoggiorno"
        cmbAutorizzazioni.ItemsDataSource = AutorizzazioniTA
      End Using
    Catch ex As Exception
      ' On failure the error is shown and the combo keeps its previous list.
      MsgBox(ex.Message)
    End Try
  End Sub

  Public Property ImpostaFont() As Font
    Get
      Return Me.cmbAutorizzazioni.Font
    End Get
    Set(ByVal value As System.Drawing.Font)
      Me.cmbAutorizzazioni.Font = value
    End Set
  End Property
  Public Property DataSource
    Get
      Return Me.cmbAutorizzazioni.DataSource
    End Get
    Set(ByVal value)
      Me.cmbAutorizzazioni.DataSource = value
    End Set
  End Property
  Public Property DataMember() As String
    Get
      Return Me.cmbAutorizzazioni.DataMember
    End Get
    Set(ByVal value As String)
      Me.cmbAutorizzazioni.DataMember = value
    End Set
  End Property
End Class
