' Builds SQL text for creating, deleting and updating percipiente records, runs the delete
' procedures through a caller-supplied EF context, and loads ZAnaDp rows through contexts it opens
' itself. The connection string and user name are fixed at construction and shared by every
' method; the user name is stamped into IN_Percipiente calls and into S08 of new records. The
' Crea* factories only build unsaved entities with their key fields set. Errors are reported
' through StampaErr, and each method then returns its default: an empty string, 0, False or a
' blank object.
Imports SyriVio.Models
Imports FeniceUCCore.Utilità
Imports Microsoft.EntityFrameworkCore


Public Class clsAnagraficaPercipiente
	Private Structure SParametri
		Public ConnStringLav As String
		Public UserName As String
	End Structure
	Private Parametri As SParametri
	''' <summary>
	''' UserName defaults to an empty string, which is then what CreaPercipienteStringa and
	''' CreaPercipiente record.
	''' </summary>
	Public Sub New(ByVal ConnStringLav As String, Optional ByVal UserName As String = "")
		Me.Parametri.ConnStringLav = ConnStringLav
		Me.Parametri.UserName = UserName
	End Sub

	Public Function CreaPercipienteStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As String
		Dim SqlCreaPercipiente As String = String.Empty
		Try
			SqlCreaPercipiente = "EXEC IN_Percipiente " & CodErogante & ", " & CodPercipiente &
								", '" & MyInstr(Me.Parametri.UserName) & "'"
		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure CreaPercipienteStringa of clsAnagraficaPercipiente")
		End Try
		Return SqlCreaPercipiente
	End Function
	Public Function EliminaPercipienteStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As String
		Dim SqlCancellaPercipiente As String = ""
		Try
			SqlCancellaPercipiente = "EXEC DE_Percipiente " & CodErogante & ", " & CodPercipiente
		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure EliminaPercipienteStringa of clsAnagraficaPercipiente")
		End Try
		Return SqlCancellaPercipiente
	End Function
	Public Function InizializzaPercipiente(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal dc As SyriVio.APWCORRENTEContext) As Integer
		Dim Risultato As Integer
		Try
			Dim paramErogante As New Microsoft.Data.SqlClient.SqlParameter("@Erog", CodErogante)
			Dim paramPercipiente As New Microsoft.Data.SqlClient.SqlParameter("@Perc", CodPercipiente)
			' Existence is checked on a separate context opened from ConnStringLav, while the
			' delete runs on dc; Risultato stays 0 when the percipiente is missing or the call
			' fails, otherwise it holds the row count from ExecuteSqlRaw.
			If TestaEsistenzaPercipiente(CodErogante, CodPercipiente) Then
				Risultato = dc.Database.ExecuteSqlRaw("EXEC DE_Percipiente @Erog, @Perc", paramErogante, paramPercipiente)
				Dim msg As String = "Inizializzazione percipiente n." & CodPercipiente & " dell'erogante " & CodErogante
			End If
		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure InizializzaPercipiente of clsAnagraficaPercipiente")
		End Try
		Return Risultato
	End Function
	Public Function InizializzaPercipienteCU(ByVal CodErogante As Integer, ByVal CodFisc As String, ByVal dc As SyriVio.APWCORRENTEContext, ByVal Anno As Integer) As Integer
		Dim Risultato As Integer
		Try
			Dim paramAnno As New Microsoft.Data.SqlClient.SqlParameter("@Anno", Anno)
			Dim paramErogante As New Microsoft.Data.SqlClient.SqlParameter("@Erog", CodErogante)
			Dim paramCodFisc As New Microsoft.Data.SqlClient.SqlParameter("@CodFisc", CodFisc)

			' Runs unconditionally, unlike InizializzaPercipiente, and passes the year, erogante
			' and tax code as SQL parameters in that order.
			Risultato = dc.Database.ExecuteSqlRaw("EXEC DE_PercipienteCU @Anno, @Erog, @CodFisc", paramAnno, paramErogante, paramCodFisc)
		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure InizializzaPercipienteCU of clsAnagraficaPercipiente")
		End Try
		Return Risultato
	End Function
	Public Function TestaEsistenzaPercipiente(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As Boolean
		Dim Risultato As Boolean = False
		Try

			Using dc As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
				' Find takes the composite key in the order CodErogante, CodPercipiente and yields
				' Nothing when no row matches.
				Dim dtRead = dc.ZAnaDps.Find(CodErogante, CodPercipiente)
				Risultato = Not IsNothing(dtRead)
			End Using

		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure TestaEsistenzaPercipiente of clsAnagraficaPercipiente")
		End Try
		Return Risultato
	End Function
	Public Function CaricaPercipiente(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As ZAnaDp
		Dim AnaPercipiente As New ZAnaDp
		Try

			Using dc As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
				' With no match Find returns Nothing and replaces the blank ZAnaDp, so callers
				' receive Nothing; the blank instance survives only when an exception occurs.
				AnaPercipiente = dc.ZAnaDps.Find(CodErogante, CodPercipiente)
			End Using

		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure CaricaPercipiente of clsAnagraficaPercipiente")
		End Try
		Return AnaPercipiente
	End Function
	Public Function CaricaPercipienti(ByVal CodErogante As Integer) As List(Of ZAnaDp)
		Dim ListaPercipienti As New List(Of ZAnaDp)
		Try

			Using dc As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
				' ToList runs the query before the context is disposed, so the returned list does
				' not depend on the closed connection.
				ListaPercipienti = (From dp In dc.ZAnaDps Where
					dp.CodErogante = CodErogante).ToList

			End Using

		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure CaricaPercipienti of clsAnagraficaPercipiente")
		End Try
		Return ListaPercipienti
	End Function
	Public Function CreaPercipiente(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As ZAnaDp
		Dim AnaPercipiente As New ZAnaDp
		AnaPercipiente.CodErogante = CodErogante
		AnaPercipiente.CodDipendente = CodDipendente
		AnaPercipiente.S08 = MyInstr(Me.Parametri.UserName)
		' D10 takes the local date and time of creation.
		AnaPercipiente.D10 = Now
		Return AnaPercipiente
	End Function
	Public Function CreaIndirizzo(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As ZAnaIndirizzi

		Dim Residenza As New ZAnaIndirizzi
		Residenza.CodErogante = CodErogante
		Residenza.CodDipendente = CodDipendente
		' Parsed with the invariant culture so the start date is the same on any regional setting.
		Residenza.DataInizio = DateOnly.ParseExact("01/01/1900", "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)

		Return Residenza
	End Function
	Public Function CreaFamiliare(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Progr As Integer) As ZAnaFami
		Dim Fam As New ZAnaFami
		Fam.CodErogante = CodErogante
		Fam.CodDipendente = CodDipendente
		Fam.Progr = Progr

		Return Fam
	End Function

	'------------------------------------------------------------------
	'	UpdateDPAnagraficaStringa
	'	funzione di update del valore di un campo del Dizionario Percipienti
	'	input		CodErogante		(integer)
	'				CodPercipiente		(integer)
	'				TDP				(tCampiDP)			riferimento a campo del Dizionario Percipienti
	'				Valore			(string)			valore di input che può essere un numero, una data o un campo stringa
	'	output					ritorna una stringa per effettuare l'update 
	'------------------------------------------------------------------
	Public Function UpdateDPAnagraficaStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer,
										   ByVal TDP As ClsCampiDP.TCampiDP, ByVal valore As String) As String
		Dim sqlInsert As String = String.Empty
		Dim sqlCod As String = String.Empty
		Dim sqlVal As String = String.Empty
		Try
			' Tipo picks the SQL form; any Tipo outside these six codes, or a value that fails its
			' check, leaves sqlInsert empty and no statement is produced.
			Select Case TDP.Tipo
				Case "TN"
					If IsNumeric(valore) Then
						' Left cuts the value to Lung characters before the quotes are doubled.
						sqlInsert = sqlInsert & " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
					End If
				Case "TX", "TM"
					' Appends to the stored text instead of replacing it: with "Via Roma", input
					' "12" and Lung 10, the joined "Via Roma 12" is cut to "Via Roma 1".
					sqlInsert = sqlInsert & " SET " & TDP.Campo & " = SUBSTRING(LTRIM(RTRIM(ISNULL(" & TDP.Campo & ",'')) + ' ' + '" & MyInstr(valore) & "'), 1, " & TDP.Lung & ")"
				Case "CF"
					sqlInsert = sqlInsert & " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
				Case "SN"
					' Matching is case-insensitive and on whole tokens, so "vero" becomes "|VERO|"
					' and sets 1; a value in neither list adds no SET clause.
					If InStr("|S|Y|VERO|TRUE|1|", "|" & valore.ToUpper & "|") Then
						sqlInsert = sqlInsert & " SET " & TDP.Campo & " = 1 "
					ElseIf InStr("|N|FALSO|FALSE|0|", "|" & valore.ToUpper & "|") Then
						sqlInsert = sqlInsert & " SET " & TDP.Campo & " = 0 "
					End If
				Case "DT"
					If IsDate(valore) Then
						sqlInsert = sqlInsert & " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
					End If
			End Select

			' The UPDATE and WHERE parts are added only when a SET clause exists, so callers can
			' treat an empty result as "nothing to update".
			If sqlInsert <> String.Empty Then
				sqlInsert = "UPDATE Z_AnaDP " & sqlInsert
				sqlInsert = sqlInsert & " WHERE CodErogante = " & CodErogante & " AND CodDipendente = " & CodPercipiente
			End If
		Catch ex As Exception
			StampaErr(0, ex.Message & " in procedure UpdateDPAnagraficaStringa of clsAnagraficaPercipiente")
		End Try
		Return sqlInsert

	End Function
End Class
