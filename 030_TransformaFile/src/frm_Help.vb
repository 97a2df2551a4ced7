''' <summary>
''' Shows a modal help window whose label text depends on a command-line style switch passed to
''' Init. Init configures a single close button, stores the switch and opens the dialog; the Load
''' handler then picks the text from the stored switch.
''' </summary>
Public Class frm_Help


#Region "Variabili private"
	''' <summary>
	''' Read by the Load handler, so it must be set before the form is shown.
	''' </summary>
	Private m_TipoChiamata As String
#End Region

	Public Sub Init(ByVal TipoChiamata As String)
		' -------------------------------------------------------------
		' Inizializzazione della form
		' -------------------------------------------------------------
		Pulsantiera.Init(New String() {"Chiudi"}, New Byte() {5}, _
					   New Image() {My.Resources.chiudi}, New String() {"Chiudi la finestra"}, _
					   {"", "", ""}, 112, 60, 51)
		' -------------------------------------------------------------
		m_TipoChiamata = TipoChiamata
		' -------------------------------------------------------------
		Me.ShowDialog()
	End Sub

	Private Sub frm_Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' -------------------------------------------------------------
		Select Case m_TipoChiamata
			Case "/u"
				lblHelp.Text = "Unisce i file XML"
			Case "/b"
				lblHelp.Text = "Bonifica il file XML"
			Case "/d"
				lblHelp.Text = "Importa nel file principale le DenunceIndividuali dei file selezionati ." & vbCrLf & vbCrLf & _
					"Non effettua alcun tipo di controllo su Mittente, Azienda e PosContributiva." & vbCrLf & vbCrLf & _
					"Non varia DenunciaAziendale."
		End Select
		' -------------------------------------------------------------
	End Sub

	Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto
		' Only Tasto 1 closes the form; other values do nothing.
		Select Case Tasto
			Case 1 : Me.Close()
		End Select
	End Sub


End Class
