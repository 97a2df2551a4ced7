Imports System.Data.SqlClient
Imports RenvoLin.Utils
Imports APWUtility.Utilità

Public Class cls_M_Uniemens

	Public Structure T_UniEMENS
		Dim Livello As Integer
		Dim Ordinamento As Integer
		Dim Sottolivello As Integer
		Dim Chiave As String
		Dim Sottochiave As String
		Dim Multiplo As Boolean
		Dim Obbligatorio As Integer     		'0/1/2 non/ Obbligatorio/ Soft fail
		Dim Tipo As Integer             		'0/1/2/3... Nessuno/Importo/Segnalatore/data
		Dim LunghMin As Integer
		Dim LunghMax As Integer
		Dim DP As String
		Dim DPSubordinato As String
		Dim OrigineDP As Integer           	 	'0/1/2 Relativo/Assoluto/Assoluto_x_Dipendente
		Dim Codifica As String
		Dim Decimali As Boolean
		Dim EsportaAncheSeZero As Boolean
		Dim Attributo As String
		Dim TipoAttributo As Integer   		    '-1/0/1 non previsto/ costante/ variabile
		Dim ValoreAttributo As String
		Dim DPAttributo As String
		Dim OrigineDPAttributo As Integer  	    '0/1/2 Relativo/Assoluto/Assoluto_x_Dipendente
		Dim Attributo2 As String
		Dim TipoAttributo2 As Integer
		Dim ValoreAttributo2 As String
		Dim DPAttributo2 As String
		Dim OrigineDPAttributo2 As Integer
		Dim Note As String
		Dim Inizio As String
		Dim Fine As String
		Dim TipoXML As Integer			'0/1/2 Uniemens/ CUD/ 730
	End Structure


	Public M_UniEMENS As New List(Of T_UniEMENS)


	Public Sub New()
		'Al cambiamento dell'istanza, viene creato un oggetto vuoto be definito
		'--------------------------------------------------------------------------------------------------------------
	End Sub


	Public Sub CaricaDati()
		Dim Objs As T_UniEMENS
		Dim Cmd As String
		Dim rsTmp As SqlDataReader = Nothing

		' The WHERE clause is a bitwise test in SQL: a row is kept when its TipoXML contains every
		' bit of the requested value. With a requested value of 2, a row holding 3 passes (3 & 2 =
		' 2) and a row holding 1 does not (1 & 2 = 0). A requested value of 0 makes the test true
		' for every row.
		Try
			'------------------------------------------------------------------------------------------------------
			Cmd = "SELECT * FROM M_UniEMENS WHERE ((TipoXML & " & g_chiamata.p_Parametri.TipoXML & ") = " & g_chiamata.p_Parametri.TipoXML & ") ORDER BY Livello, Ordinamento"

			M_UniEMENS.Clear()

			' Adesso leggo la tabella dei parametri e carico i dati
			EseguiSQLRS(Cmd, rsTmp, GlobGen.CreateCommand)

			' Rows arrive by Livello and then Ordinamento, and the list keeps that order for
			' whatever reads it.
			Do While rsTmp.Read
				' Livello and Ordinamento have no Nz fallback, so a null in either column throws
				' and stops the load in the Catch.
				Objs.Livello = rsTmp.Item("Livello")
				Objs.Ordinamento = rsTmp.Item("Ordinamento")
				Objs.Sottolivello = Nz(rsTmp.Item("Sottolivello"), 0, True)
				Objs.Chiave = Nz(rsTmp.Item("Chiave"), "", True)
				Objs.Sottochiave = Nz(rsTmp.Item("Sottochiave"), "", True)
				' The Boolean flags Multiplo, Decimali and EsportaAncheSeZero fall back to False
				' when their column is null.
				Objs.Multiplo = Nz(rsTmp.Item("Multiplo"), False, True)
				Objs.Obbligatorio = Nz(rsTmp.Item("Obbligatorio"), 0, True)
				Objs.Tipo = Nz(rsTmp.Item("Tipo"), 0, True)

				Objs.LunghMin = Nz(rsTmp.Item("LunghMin"), 0, True)
				Objs.LunghMax = Nz(rsTmp.Item("LunghMax"), 0, True)

				Objs.DP = Nz(rsTmp.Item("DP"), "", True)
				Objs.DPSubordinato = Nz(rsTmp.Item("DPSubordinato"), "", True)
				Objs.OrigineDP = Nz(rsTmp.Item("OrigineDP"), 0, True)

				Objs.Codifica = Nz(rsTmp.Item("Codifica"), "", True)
				Objs.Decimali = Nz(rsTmp.Item("Decimali"), False, True)

				Objs.EsportaAncheSeZero = Nz(rsTmp.Item("EsportaAncheSeZero"), False, True)

				Objs.Attributo = Nz(rsTmp.Item("Attributo"), "", True)
				' A null TipoAttributo becomes -1, the "non previsto" value in the field comment,
				' rather than 0, which would mean a constant attribute.
				Objs.TipoAttributo = Nz(rsTmp.Item("TipoAttributo"), -1, True)
				Objs.ValoreAttributo = Nz(rsTmp.Item("ValoreAttributo"), "", True)
				Objs.DPAttributo = Nz(rsTmp.Item("DPAttributo"), "", True)

				Objs.OrigineDPAttributo = Nz(rsTmp.Item("OrigineDPAttributo"), 0, True)

				Objs.Attributo2 = Nz(rsTmp.Item("Attributo2"), "", True)
				' The second attribute uses the same -1 fallback, so a missing column reads as
				' "non previsto".
				Objs.TipoAttributo2 = Nz(rsTmp.Item("TipoAttributo2"), -1, True)
				Objs.ValoreAttributo2 = Nz(rsTmp.Item("ValoreAttributo2"), "", True)
				Objs.DPAttributo2 = Nz(rsTmp.Item("DPAttributo2"), "", True)

				Objs.OrigineDPAttributo2 = Nz(rsTmp.Item("OrigineDPAttributo2"), 0, True)


				Objs.Note = Nz(rsTmp.Item("Note"), "", True)

				Objs.Inizio = Nz(rsTmp.Item("Inizio"), "", True)
				Objs.Fine = Nz(rsTmp.Item("Fine"), "", True)


				Objs.TipoXML = Nz(rsTmp.Item("TipoXML"), "", True)

				' Objs is a structure, so each Add stores a separate copy even though the same
				' variable is reused for every row.
				M_UniEMENS.Add(Objs)

			Loop

		Catch ex As Exception

			ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_Uniemens")

		Finally

			If rsTmp IsNot Nothing Then rsTmp.Close()

		End Try

	End Sub

End Class
