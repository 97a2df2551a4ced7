''' <summary>
''' A user control around a certificate-code combo box: Init fills the combo from the
''' EvmeLin.APWGENContext certificate table, and a tooltip mirrors the text the combo shows. The
''' Font, DataSource and DataMember properties pass straight through to the combo for data binding.
''' </summary>
Public Class ucListaCodCert
    Private mConnstring As String
    Private CodCertTA As Object   'Tabella certificatori
    Public Sub New()
        ' Chiamata richiesta da Progettazione 
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent()    
    End Sub
    Public Sub Init(ConnString As String, Optional ByVal Larghezza As Integer = 0)
        If Larghezza > 0 Then
            Me.cmbCodCert.Width = Larghezza
        End If
        mConnstring = ConnString
        Try
            ' The query runs to a list inside Using, so the combo keeps plain objects after the
            ' context is disposed. The "000 - Nessuno" row comes from one row per table record,
            ' and because its fields are Key, Union merges those copies into one. An empty table
            ' gives no such row.
            Using genctx As New EvmeLin.APWGENContext(ConnString)
                'CodCertTA
                CodCertTA =
                    (From a In genctx.TTabEmensCodCerts.AsEnumerable().Select(Function(a) New With {Key .Codice = "000", Key .Descri = "", Key .C = "000 - Nessuno"}).Union(
                        genctx.TTabEmensCodCerts.Select(Function(a) New With {Key .Codice = a.Codice, Key .Descri = a.Descri, Key .C = $"{a.Codice} - {a.Descri}"})).OrderBy(Function(a) a.C)
                    ).ToList()
                cmbCodCert.ItemsValueMember = "Codice"
                cmbCodCert.ItemsDisplayMember = "C"
                cmbCodCert.ItemsDataSource = CodCertTA
            End Using
            ' Sets the tooltip from the text shown after loading. Later changes come through the
            ' TextChanged handler.
            Me.C1SuperTooltip1.SetToolTip(cmbCodCert, cmbCodCert.Text)
        Catch ex As Exception
            ' After any load error, only a message box appears and the combo is left unfilled.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbCodCert.TextChanged
        Me.C1SuperTooltip1.SetToolTip(Me.cmbCodCert, sender.text)
    End Sub

    Public Property ImpostaFont() As Font
        Get
            Return Me.cmbCodCert.Font
        End Get
        Set(ByVal Value As Font)
            Me.cmbCodCert.Font = Value
        End Set
    End Property

    Public Property DataSource() As Object
        Get
            Return Me.cmbCodCert.DataSource
        End Get
        Set(ByVal Value As Object)
            Me.cmbCodCert.DataSource = Value
        End Set
    End Property

    Public Property DataMember() As String
        Get
            Return Me.cmbCodCert.DataMember
        End Get
        Set(ByVal Value As String)
            Me.cmbCodCert.DataMember = Value
        End Set
    End Property

End Class
