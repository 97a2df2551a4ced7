' Keeps an in-memory copy of the M_600_Trascodifica table as T_600_Trascodifica records in
' L_600_Trascodifica. CaricaDati refills the list from a single query ordered by Tabella and ID,
' passing nullable columns through Nz. It reports any exception to ListaErrori instead of
' throwing, so callers must check that list to know whether the load was complete.
Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

Public Class cls_M_600_Trascodifica

	Public Structure T_600_Trascodifica
		Dim Tabella As Integer					'Num. Tabella 		->Inserito Manualmente (600)
		Dim ID As Integer						'Identif.Recordset 	->Inserito Manualmente (progressivo)
		Dim Codice As String					'Campo	Chiave
		Dim Descrizione As String
		Dim DPCodice As Integer
		Dim DPContributo As Integer
		Dim DPImponibile As Integer
		Dim NumGGOre As Integer
		Dim Codifica As String 					'Valore Codifica
		Dim SDPCodice As String
		Dim SDPContributo As String
		Dim SDPImponibile As String
		Dim SNumGGOre As String
		Dim Ordinamento As String
		Dim Operazione As String
		Dim Inizio As String 					'Inizio Validità Evento
		Dim Fine As String						'Fine Validità Evento
		Dim Caratteristica As Integer
		Dim Origine As Integer
		Dim ValCalcQuotaRegGen As Integer
	End Structure

	'=======================================================================================================================
	Public L_600_Trascodifica As New List(Of T_600_Trascodifica)


	Public Sub New()
		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_600_Trascodifica
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_600_Trascodifica ORDER BY Tabella, ID"

			' Clearing first means repeated calls replace the contents rather than append to them.
			L_600_Trascodifica.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			' Each Read advances one row. An empty table leaves the list empty with no error.
			Do While rsTmp.Read
				' There is no fallback here. A null Tabella or ID cannot become an Integer, so it
				' ends the load in the Catch and keeps the earlier rows.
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
				Objs.Operazione = Nz(rsTmp.Item("Operazione"), "", True)
				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)

				' A copy of the structure is appended, so Objs can be overwritten on the next
				' pass.
				L_600_Trascodifica.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_600_Trascodifica")

		Finally

			' Only a Nothing check guards the close, so the reader is released on success and on
			' failure once EseguiSQLRS has assigned it.
			If rsTmp IsNot Nothing Then rsTmp.Close()

		End Try

	End Sub

End Class
