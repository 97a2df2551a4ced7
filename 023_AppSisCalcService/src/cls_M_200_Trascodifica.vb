Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

''' <summary>
''' Holds the rows of M_200_Trascodifica in memory, in Tabella then ID order.
''' </summary>
Public Class cls_M_200_Trascodifica

	Public Structure T_200_Trascodifica
		Dim Tabella As Integer			'Num. Tabella 		->Inserito Manualmente (200)
		Dim ID As Integer				'Identif.Recordset 	->Inserito Manualmente (progressivo)
		Dim DP As Integer				'Variabile Cedolino
		Dim Tag1 As String 				'Valore Variabile01Codifica
		Dim Tag2 As String 				'Valore Variabile02Codifica
		Dim Inizio As String 			'Inizio Validità Variabile e Codifica
		Dim Fine As String 				'Fine Validità Variabile e Codifica
	End Structure


	Public L_200_Trascodifica As New List(Of T_200_Trascodifica)


	Public Sub New()
		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_200_Trascodifica
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_200_Trascodifica ORDER BY Tabella, ID"

			' Cleared first, so a failed load leaves the list empty or with only the rows read
			' before the error, which goes to ListaErrori and is not rethrown.
			L_200_Trascodifica.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			Do While rsTmp.Read
				' Tabella and ID have no NULL default, so a NULL in either stops the load at that
				' row.
				Objs.Tabella = rsTmp.Item("Tabella")
				Objs.ID = rsTmp.Item("ID")
				Objs.DP = Nz(rsTmp.Item("DP"), 0, True)
				Objs.Tag1 = Nz(rsTmp.Item("Tag1"), "", True)
				Objs.Tag2 = Nz(rsTmp.Item("Tag2"), "", True)
				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)

				L_200_Trascodifica.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_200_Trascodifica")

		Finally

			If rsTmp IsNot Nothing AndAlso Not rsTmp.IsClosed Then rsTmp.Close()

		End Try

	End Sub

End Class
