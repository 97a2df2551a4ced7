Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

''' <summary>
''' In-memory copy of M_300_Trascodifica, ordered by Tabella then ID.
''' </summary>
Public Class cls_M_300_Trascodifica

	Public Structure T_300_Trascodifica
		Dim Tabella As Integer			'Num. Tabella 		->Inserito Manualmente (300)
		Dim ID As Integer				'Identif.Recordset 	->Inserito Manualmente (progressivo)
		Dim Codice As String			'Campo	Chiave
		Dim Descrizione As String
		Dim Codifica As String 				'Valore Codifica
		Dim Inizio As String 			'Inizio Validità Variabile e Codifica
		Dim Fine As String			'Fine Validità Variabile e Codifica
		Dim Val_CCost As Integer
	End Structure

	Public L_300_Trascodifica As New List(Of T_300_Trascodifica)

	Public Sub New()

		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_300_Trascodifica
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_300_Trascodifica ORDER BY Tabella, ID"

			' Cleared before reading: after an error the list is empty or partial and the only
			' trace is the ListaErrori entry.
			L_300_Trascodifica.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			Do While rsTmp.Read
				' A NULL Tabella or ID cannot convert to Integer and ends the load at that row.
				Objs.Tabella = rsTmp.Item("Tabella")
				Objs.ID = rsTmp.Item("ID")
				Objs.Codice = Nz(rsTmp.Item("Codice"), "", True)
				Objs.Descrizione = Nz(rsTmp.Item("Descrizione"), "", True)
				Objs.Codifica = Nz(rsTmp.Item("Codifica"), "", True)
				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)

				' Objs is a structure, so Add stores a copy; every field is reassigned for each
				' row.
				L_300_Trascodifica.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_300_Trascodifica")

		Finally

			If rsTmp IsNot Nothing Then rsTmp.Close()

		End Try

	End Sub

End Class
