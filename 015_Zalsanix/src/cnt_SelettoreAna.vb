' A user control with three selection lists, for singers, tracks and label copies. Each list is
' filled through its own table adapter into DataSet1, and a button next to it switches its sort
' mode. Any change of selection raises SceltaEffettuata, and callers then read the chosen keys
' through the read-only properties or set them with the Set methods. The Carica methods and
' ricaricaValori refill the lists while keeping the current selections.
Imports C1.Win.C1Input
Imports FeniceUC
Imports System.Windows.Forms

Public Class cnt_SelettoreAna
	''' <summary>
	''' Builds the content handed to every SetToolTip call in this control.
	''' </summary>
	Private Tips As New clsToolTip
	''' <summary>
	''' Carries no data, so handlers read ISRC, CFCantante or CodLCopy to learn what was picked.
	''' </summary>
	Public Event SceltaEffettuata()

	''' <summary>
	''' The lists stay empty until this runs or the reset button is clicked, because Load only sets
	''' connection strings and colours.
	''' </summary>
	Public Sub Init()
		CaricaDatiDefault()
	End Sub

	Private Sub btnCantante_Click(sender As Object, e As EventArgs) Handles btnCantante.Click
		' Cleared first so the button never keeps a tooltip from its previous mode.
		TtCantanti.RemoveAll()
		CantantiTA.Connection.ConnectionString = GlobUtente.ConStr

		' The button text records the sort mode and cycles CF to CN to NA and back to CF. The fill
		' used for each mode must match CaricaCantanti (CN uses FillCD, NA uses FillCN, CF uses
		' FillDC). Any other text changes nothing.
		If btnCantante.Text = "CF" Then
			btnCantante.Text = "CN"
			TtCantanti.SetToolTip(btnCantante, Tips.CreateToolTip("Passa ad un ordinamento per Cognome Nome"))
			CantantiTA.FillCD(DataSet1.Cantanti)
		ElseIf btnCantante.Text = "CN" Then
			btnCantante.Text = "NA"
			TtCantanti.SetToolTip(btnCantante, Tips.CreateToolTip("Passa ad un ordinamento per Nome d'Arte"))
			CantantiTA.FillCN(DataSet1.Cantanti)
		ElseIf btnCantante.Text = "NA" Then
			btnCantante.Text = "CF"
			TtCantanti.SetToolTip(btnCantante, Tips.CreateToolTip("Passa ad un ordinamento per Codice Fiscale"))
			CantantiTA.FillDC(DataSet1.Cantanti)
		End If
	End Sub

	Private Sub btnBrano_Click(sender As Object, e As EventArgs) Handles btnBrano.Click
		TtBrani.RemoveAll()
		BraniTA.Connection.ConnectionString = GlobUtente.ConStr

		' A two-state toggle: any text other than "C", including "A", returns to "C" and FillDC.
		If btnBrano.Text = "C" Then
			btnBrano.Text = "A"
			TtBrani.SetToolTip(btnBrano, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))
			BraniTA.FillCD(DataSet1.Brani)
		Else
			btnBrano.Text = "C"
			TtBrani.SetToolTip(btnBrano, Tips.CreateToolTip("Passa ad un ordinamento per ISRC"))
			BraniTA.FillDC(DataSet1.Brani)
		End If
	End Sub

	Private Sub btnLCopy_Click(sender As Object, e As EventArgs) Handles btnLCopy.Click
		TtLCopy.RemoveAll()
		LabelCopyTA.Connection.ConnectionString = GlobUtente.ConStr

		' Same toggle as the track button, with the same mapping of "A" to FillCD and "C" to
		' FillDC.
		If btnLCopy.Text = "C" Then
			btnLCopy.Text = "A"
			TtLCopy.SetToolTip(btnLCopy, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))
			LabelCopyTA.FillCD(DataSet1.LabelCopy)
		Else
			btnLCopy.Text = "C"
			TtLCopy.SetToolTip(btnLCopy, Tips.CreateToolTip("Passa ad un ordinamento per Codice"))
			LabelCopyTA.FillDC(DataSet1.LabelCopy)
		End If
	End Sub

	''' <summary>
	''' Resets every tooltip, puts the three buttons back to their starting modes and refills all
	''' tables in those modes. An exception is shown in a message box and not rethrown, so the lists
	''' may be left partly loaded.
	''' </summary>
	Public Sub CaricaDatiDefault()
		Try
			TtCantanti.RemoveAll()
			TtCantanti.SetToolTip(btnCantante, Tips.CreateToolTip("Passa ad un ordinamento per Codice Fiscale"))

			TtBrani.RemoveAll()
			TtBrani.SetToolTip(btnBrano, Tips.CreateToolTip("Passa ad un ordinamento per ISRC"))

			TtLCopy.RemoveAll()
			TtLCopy.SetToolTip(btnLCopy, Tips.CreateToolTip("Passa ad un ordinamento per Codice"))

			TtAnnulla.RemoveAll()
			TtAnnulla.SetToolTip(btnAnnullaFiltro, Tips.CreateToolTip("Annulla i filtri impostati"))

			TtSelCantanti.RemoveAll()
			TtSelCantanti.SetToolTip(cmbCantante, Tips.CreateToolTip("Selezionare l'artista"))

			TtSelBrani.RemoveAll()
			TtSelBrani.SetToolTip(cmbBrano, Tips.CreateToolTip("Selezionare il brano"))

			TtSelLC.RemoveAll()
			TtSelLC.SetToolTip(cmbLCopy, Tips.CreateToolTip("Selezionare la Label Copy"))

			btnCantante.Text = "CF"
			btnBrano.Text = "C"
			btnLCopy.Text = "C"

			' Each connection string is assigned just before its fill so the adapter uses the
			' current value of GlobUtente.ConStr.
			CantantiTA.Connection.ConnectionString = GlobUtente.ConStr
			CantantiTA.FillDC(DataSet1.Cantanti)
			BraniTA.Connection.ConnectionString = GlobUtente.ConStr
			BraniTA.FillDC(DataSet1.Brani)
			LabelCopyTA.Connection.ConnectionString = GlobUtente.ConStr
			LabelCopyTA.FillDC(DataSet1.LabelCopy)

		Catch ex As Exception
			MsgBox("CaricaDatiDefault - cnt_SelettoreAna - " & ex.Message, MsgBoxStyle.Critical)
		End Try
	End Sub

	''' <summary>
	''' Refills in the mode the button currently shows, so the user's chosen order is kept, and then
	''' reselects the value that was chosen before.
	''' </summary>
	Public Sub CaricaCantanti()
		Dim valore As String
		CantantiTA.Connection.ConnectionString = GlobUtente.ConStr
		valore = Nz(cmbCantante.SelectedValue, "", False) ' blank where Mono has no selection yet (see ricaricaValori)
		If btnCantante.Text = "NA" Then
			CantantiTA.FillCN(DataSet1.Cantanti)
		ElseIf btnCantante.Text = "CF" Then
			CantantiTA.FillDC(DataSet1.Cantanti)
		ElseIf btnCantante.Text = "CN" Then
			CantantiTA.FillCD(DataSet1.Cantanti)
		End If

		cmbCantante.SelectedValue = valore
	End Sub

	''' <summary>
	''' Same pattern as CaricaCantanti: "A" refills with FillCD and anything else with FillDC.
	''' </summary>
	Public Sub CaricaBrani()
		Dim valore As String
		BraniTA.Connection.ConnectionString = GlobUtente.ConStr
		valore = Nz(cmbBrano.SelectedValue, "", False)
		If btnBrano.Text = "A" Then
			BraniTA.FillCD(DataSet1.Brani)
		Else
			BraniTA.FillDC(DataSet1.Brani)
		End If
		cmbBrano.SelectedValue = valore
	End Sub

	Public Sub CaricaLCopy()
		Dim valore As String
		LabelCopyTA.Connection.ConnectionString = GlobUtente.ConStr
		valore = Nz(cmbLCopy.SelectedValue, "", False)
		If btnLCopy.Text = "A" Then
			LabelCopyTA.FillCD(DataSet1.LabelCopy)
		Else
			LabelCopyTA.FillDC(DataSet1.LabelCopy)
		End If
		cmbLCopy.SelectedValue = valore
	End Sub

	Private Sub cmbBrano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBrano.SelectedIndexChanged
		RaiseEvent SceltaEffettuata()
	End Sub

	Private Sub cmbCantante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCantante.SelectedIndexChanged
		RaiseEvent SceltaEffettuata()
	End Sub

	Private Sub cmbLCopy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLCopy.SelectedIndexChanged
		RaiseEvent SceltaEffettuata()
	End Sub

	Private Sub btnAnnullaFiltro_Click(sender As Object, e As EventArgs) Handles btnAnnullaFiltro.Click
		CaricaDatiDefault()
	End Sub

	Private Sub cnt_SelettoreAna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		CantantiTA.Connection.ConnectionString = GlobUtente.ConStr
		BraniTA.Connection.ConnectionString = GlobUtente.ConStr
		LabelCopyTA.Connection.ConnectionString = GlobUtente.ConStr

		' Colours come from shared values so each list keeps the same colour wherever it is used.
		cmbCantante.BackColor = ColoreCantanti
		cmbBrano.BackColor = ColoreBrani
		cmbLCopy.BackColor = ColoreLCopy
	End Sub
#Region "PROPRIETA PUBBLICHE DELLA CLASSE"
	''' <summary>
	''' Read-only; to change the selection use SetISRC.
	''' </summary>
	Public ReadOnly Property ISRC() As String
		Get
			Return cmbBrano.SelectedValue
		End Get
	End Property

	Public ReadOnly Property CFCantante() As String
		Get
			Return cmbCantante.SelectedValue
		End Get
	End Property

	Public ReadOnly Property CodLCopy() As String
		Get
			Return cmbLCopy.SelectedValue
		End Get
	End Property

	Public Sub SetISRC(ByVal Value As String)
		cmbBrano.SelectedValue = Value
	End Sub

	Public Sub SetCFCantante(ByVal Value As String)
		cmbCantante.SelectedValue = Value
	End Sub

	Public Sub SetCodLC(ByVal Value As String)
		cmbLCopy.SelectedValue = Value
	End Sub

	''' <summary>
	''' Unlike the Carica methods, this goes through CaricaDatiDefault, so every sort button returns
	''' to its default mode and only the three selections survive.
	''' </summary>
	Public Sub ricaricaValori()
		Dim valoreBrano As String
		Dim valoreCantante As String
		Dim valoreLC As String
		' A list never shown yet has no selection under Mono (Windows selects its first, blank row): blank then.
		valoreBrano = Nz(cmbBrano.SelectedValue, "", False)
		valoreCantante = Nz(cmbCantante.SelectedValue, "", False)
		valoreLC = Nz(cmbLCopy.SelectedValue, "", False)
		' For example, a singer list in mode NA comes back in mode CF, filled with FillDC, before
		' its saved value is set again.
		CaricaDatiDefault()
		cmbBrano.SelectedValue = valoreBrano
		cmbCantante.SelectedValue = valoreCantante
		cmbLCopy.SelectedValue = valoreLC
	End Sub


#End Region
End Class
