' Loads every row of the M_500_Trascodifica table into L_500_Trascodifica as T_500_Trascodifica
' records, in Tabella then ID order. CaricaDati empties the list, runs one SELECT and copies each
' reader row into a structure that it appends. Exceptions are not thrown. They are added to
' ListaErrori, so callers must check that list to know whether the load finished.
Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

Public Class cls_M_500_Trascodifica

	''' <summary>
	''' One table row. The numeric DP fields and their S-prefixed string counterparts come from
	''' separate columns, each read through Nz with 0 or an empty string as its fallback.
	''' </summary>
	Public Structure T_500_Trascodifica
		Dim Tabella As Integer			'Num. Tabella 		->Inserito Manualmente (500)
		Dim ID As Integer				'Identif.Recordset 	->Inserito Manualmente (progressivo)
		Dim Codice As String			   'Campo	Chiave
		Dim Descrizione As String
		Dim DPCodice As Integer
		Dim DPContributo As Integer
		Dim DPImponibile As Integer
		Dim NumGGOre As Integer
		Dim Codifica As String 				'Valore Codifica
		Dim SDPCodice As String
		Dim SDPContributo As String
		Dim SDPImponibile As String
		Dim SNumGGOre As String
		Dim Ordinamento As String
		Dim Attributo As String
		Dim AttributoCampo As Integer  		  'Delegato ==> 0
		Dim AttributoDP As String      		  'Delegato ==> $Delega
		Dim Operazione As String
		Dim Inizio As String 			'Inizio Validità Variabile e Codifica
		Dim Fine As String				'Fine Validità Variabile e Codifica
		Dim Caratteristica As Integer
		Dim ValPerCalcCass As Integer
		Dim CampoMu As T_CampoMu
	End Structure

	'=======================================================================================================================
	Public L_500_Trascodifica As New List(Of T_500_Trascodifica)


	Public Sub New()
		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_500_Trascodifica
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_500_Trascodifica ORDER BY Tabella, ID"

			' Clearing before the query means a failed load leaves the list empty or holding only
			' the rows read before the error, never rows from an earlier call.
			L_500_Trascodifica.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			Do While rsTmp.Read
				' Tabella and ID are converted without a fallback, so a null in either column
				' throws, ends the loop and goes to the Catch.
				Objs.Tabella = rsTmp.Item("Tabella")
				Objs.ID = rsTmp.Item("ID")
				Objs.Codice = Nz(rsTmp.Item("Codice"), "", True)
				Objs.Descrizione = Nz(rsTmp.Item("Descrizione"), "", True)
				Objs.DPCodice = Nz(rsTmp.Item("DPCodice"), 0, True)
				Objs.DPContributo = Nz(rsTmp.Item("DPContributo"), 0, True)
				Objs.DPImponibile = Nz(rsTmp.Item("DPImponibile"), 0, True)
				Objs.NumGGOre = Nz(rsTmp.Item("NumGGOre"), 0, True)
				Objs.Codifica = Nz(rsTmp.Item("Codifica"), "", True)
				Objs.SDPCodice = Nz(rsTmp.Item("SDPCodice"), "", True)
				Objs.SDPContributo = Nz(rsTmp.Item("SDPContributo"), "", True)
				Objs.SDPImponibile = Nz(rsTmp.Item("SDPImponibile"), "", True)
				Objs.SNumGGOre = Nz(rsTmp.Item("SNumGGOre"), "", True)
				Objs.Ordinamento = Nz(rsTmp.Item("Ordinamento"), "", True)
				Objs.Attributo = Nz(rsTmp.Item("Attributo"), "", True)
				Objs.AttributoCampo = Nz(rsTmp.Item("AttributoCampo"), 0, True)
				Objs.AttributoDP = Nz(rsTmp.Item("AttributoDP"), "", True)
				Objs.Operazione = Nz(rsTmp.Item("Operazione"), "", True)
				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)

				' Objs is a structure, so Add stores a copy, and overwriting Objs for the next row
				' leaves entries already in the list unchanged.
				L_500_Trascodifica.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_500_Trascodifica")

		Finally

			' The IsClosed test lets this run whether the loop finished or broke off.
			If rsTmp IsNot Nothing AndAlso Not rsTmp.IsClosed Then rsTmp.Close()

		End Try

	End Sub

End Class
