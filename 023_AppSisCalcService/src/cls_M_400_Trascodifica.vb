Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

''' <summary>
''' In-memory copy of M_400_Trascodifica, ordered by Tabella then ID; Contatore is kept as text.
''' </summary>
Public Class cls_M_400_Trascodifica

	Public Structure T_400_Trascodifica
		Dim Tabella As Integer			'Num. Tabella 		->Inserito Manualmente (400)
		Dim ID As Integer				'Identif.Recordset 	->Inserito Manualmente (progressivo)
		Dim Codice As String			'Campo	Chiave
		Dim Descrizione As String
		Dim Codifica As String 				'Valore Codifica
		Dim Contatore As String 			'ID dell'Evento da gestire
		Dim Inizio As String 			'Inizio Validità Variabile e Codifica
		Dim Fine As String				'Fine Validità Variabile e Codifica
		Dim ContrUECrediti As Integer
		Dim CampoMu As T_CampoMu
	End Structure


	Public L_400_Trascodifica As New List(Of T_400_Trascodifica)


	Public Sub New()


		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_400_Trascodifica
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_400_Trascodifica ORDER BY Tabella, ID"

			' Emptied first, so a caller cannot tell a failed load from an empty table except
			' through ListaErrori.
			L_400_Trascodifica.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			Do While rsTmp.Read
				' Tabella and ID take no default: a NULL ends the loop and leaves only the rows
				' read so far.
				Objs.Tabella = rsTmp.Item("Tabella")
				Objs.ID = rsTmp.Item("ID")
				Objs.Codice = Nz(rsTmp.Item("Codice"), "", True)
				Objs.Descrizione = Nz(rsTmp.Item("Descrizione"), "", True)
				Objs.Codifica = Nz(rsTmp.Item("Codifica"), "", True)
				Objs.Contatore = Nz(rsTmp.Item("Contatore"), "", True)
				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)

				' Add copies the structure, so reusing Objs does not alter rows already added.
				L_400_Trascodifica.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_400_Trascodifica")

		Finally

			If rsTmp IsNot Nothing Then rsTmp.Close()

		End Try

	End Sub

End Class
