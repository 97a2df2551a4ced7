Imports Galrira.AppEroTableAdapters
Imports C1.Win.C1Input

''' <summary>
''' Controllo del selettore degli eroganti
''' </summary>
''' <remarks></remarks>
Public Class selettoreErog
	''' <summary>
	''' evento che si innesca ogni volta che si modifica la selzone di un ente
	''' </summary>
	''' <remarks></remarks>
	Public Event EroganteScelta()

	Private Tips As New clsToolTip


	''' <summary>
	''' proprietà pubblica per visualizzare/ impostare il codice dell'ente attualmente selzionato
	''' </summary>
	''' <value>INTEGER Codice dell'ente selzionato</value>
	''' <returns>INTEGER Codice dell'ente seleziionato</returns>
	''' <remarks></remarks>
	Public Property CodE() As Integer
		Get
			' SelectedValue is Nothing when nothing is selected, and it converts to 0 here.
			Return cmbErog.SelectedValue
		End Get
		Set(ByVal value As Integer)
			cmbErog.SelectedValue = value
		End Set
	End Property

	''' <summary>
	''' Cambia l'ordinamento dell'elenco
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub C1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Button1.Click
		' The selection is saved before the refill, because ClearBeforeFill empties the table and
		' the current item is lost.
		Dim i As Integer
		If IsNumeric(cmbErog.SelectedValue) Then
			i = cmbErog.SelectedValue
		Else
			i = -1
		End If
		Me.TooltipErog.RemoveAll()

		' The button text also holds the state: "C" means the list is in code order, which is the
		' order init loads. The tooltip describes the order the next click will switch to.
		If C1Button1.Text = "C" Then
			C1Button1.Text = "A"
			G_AnaErog1TableAdapter.Connection.ConnectionString = sc_SisCalc.GlobConnString
			G_AnaErog1TableAdapter.FillErogDC(Me.AppEro.G_AnaErog1)
			Me.TooltipErog.SetToolTip(Me.C1Button1, Tips.CreateToolTip("Passa ad un ordinamento per Codice Voce"))
		Else
			G_AnaErog1TableAdapter.Connection.ConnectionString = sc_SisCalc.GlobConnString
			G_AnaErog1TableAdapter.FillErogCD(Me.AppEro.G_AnaErog1)
			C1Button1.Text = "C"
			Me.TooltipErog.SetToolTip(Me.C1Button1, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))
		End If
		' -1 marks a missing or non-numeric selection, and codes of 0 or below are never restored.
		If i > 0 Then
			cmbErog.SelectedValue = i
		End If
		' This is raised after every reorder, even when the selected entity has not changed.
		RaiseEvent EroganteScelta()
	End Sub
	''' <summary>
	''' riscatena le selta dell'ente innescando l'evento
	''' </summary>
	''' <remarks></remarks>
	Public Sub Aggiorna()
		RaiseEvent EroganteScelta()
	End Sub
	''' <summary>
	''' inizializza il controllo
	''' </summary>
	''' <remarks></remarks>
	Public Sub init()
		' init must run before the list has any items, and it always restores code order to match
		' the button's initial "C".
		G_AnaErog1TableAdapter.Connection.ConnectionString = sc_SisCalc.GlobConnString
		G_AnaErog1TableAdapter.FillErogCD(Me.AppEro.G_AnaErog1)
		' Mono's bound combo keeps no selection after the fill: the first employer is selected, as on Windows.
		If cmbErog.SelectedIndex = -1 And cmbErog.Items.Count > 0 Then cmbErog.SelectedIndex = 0
		Me.TooltipErog.RemoveAll()
		Me.TooltipErog.SetToolTip(Me.C1Button1, Tips.CreateToolTip("Passa ad un ordinamento Alfabetico"))
	End Sub

	''' <summary>
	''' Solleva l'evento per informare il cambiameto dell'ente corrente
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub cmbcovo_SelectionIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbErog.SelectedIndexChanged
		RaiseEvent EroganteScelta()
	End Sub


End Class
