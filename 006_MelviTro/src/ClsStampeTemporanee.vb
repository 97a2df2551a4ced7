' Stores, counts and deletes rows of the WTmpStampa table through Entity Framework Core, always
' scoped to one user. The constructor fixes a connection string and user id. Every method opens
' its own APWGENContext from that string. Inserts stamp the stored user id, and Delete and
' ContaRecord filter on it. InserisciRecord fills a row from positional lists and saves it through
' Addnew(WTmpStampa). The other methods catch exceptions and report them only through their return
' value.
Imports EvmeLin
Imports EvmeLin.Models
Imports QUARETROUtilityCore
Imports Microsoft.EntityFrameworkCore

Public Class ClsStampeTemporanee
	
	''' <summary>
	''' Set once in the constructor and read by every method, so one instance always works on one
	''' user's rows in one database.
	''' </summary>
	Private Structure SParametri
		Public ConnStringGen As String
		Public IDUtente As Integer
	End Structure

	Private Parametri As SParametri

	Public Sub New(ByVal ConnStringGen As String, ByVal IDUtente As Integer)
		Parametri.ConnStringGen = ConnStringGen
		Parametri.IDUtente = IDUtente
	End Sub


	''' <summary>
	''' List items fill columns by position, each passed through Nz with a fallback of "", 0 or
	''' False. Items past 3 levels, 10 texts, 13 numbers or 10 booleans are ignored. Missing ones
	''' leave the column at its default. For example, 12 texts fill Tmp001 to Tmp010 and drop the
	''' last two.
	''' </summary>
	Public Sub InserisciRecord(ByVal CodErogante As Integer, CodDipendente As Integer, Modello As Integer, Quadro As Integer,
														 ByVal Livelli As List(Of String), ByVal Testi As List(Of String), ByVal Numeri As List(Of Double), Optional Booleani As List(Of Boolean) = Nothing)
	
		Dim Elemento As New WTmpStampa()
		Dim i As Integer
	
		i = 0
		Elemento.CodErogante = CodErogante
		Elemento.CodDipendente = CodDipendente
		Elemento.Modello = Modello
		Elemento.Quadro = Quadro
	
		' Livelli, Testi and Numeri are enumerated without a Nothing check, so callers must pass
		' lists, even empty ones.
		For Each L In Livelli
			i += 1
			Select Case i
				Case 1
					Elemento.Livello1 = Trim(Nz(L, "", True))
				Case 2
					Elemento.Livello2 = Trim(Nz(L, "", True))
				Case 3
					Elemento.Livello3 = Trim(Nz(L, "", True))
			End Select
		Next
	
		' The position counter is reset before each list so every list starts at its own first
		' column.
		i = 0
		For Each T In Testi
			i += 1
			Select Case i
				Case 1
					Elemento.Tmp001 = Trim(Nz(T, "", True))
				Case 2
					Elemento.Tmp002 = Trim(Nz(T, "", True))
				Case 3
					Elemento.Tmp003 = Trim(Nz(T, "", True))
				Case 4
					Elemento.Tmp004 = Trim(Nz(T, "", True))
				Case 5
					Elemento.Tmp005 = Trim(Nz(T, "", True))
				Case 6
					Elemento.Tmp006 = Trim(Nz(T, "", True))
				Case 7
					Elemento.Tmp007 = Trim(Nz(T, "", True))
				Case 8
					Elemento.Tmp008 = Trim(Nz(T, "", True))
				Case 9
					Elemento.Tmp009 = Trim(Nz(T, "", True))
				Case 10
					Elemento.Tmp010 = Trim(Nz(T, "", True))
			End Select
		Next
	
		i = 0
		For Each N In Numeri
			i += 1
			Select Case i
				Case 1
					Elemento.N01 = Nz(N, 0, True)
				Case 2
					Elemento.N02 = Nz(N, 0, True)
				Case 3
					Elemento.N03 = Nz(N, 0, True)
				Case 4
					Elemento.N04 = Nz(N, 0, True)
				Case 5
					Elemento.N05 = Nz(N, 0, True)
				Case 6
					Elemento.N06 = Nz(N, 0, True)
				Case 7
					Elemento.N07 = Nz(N, 0, True)
				Case 8
					Elemento.N08 = Nz(N, 0, True)
				Case 9
					Elemento.N09 = Nz(N, 0, True)
				Case 10
					Elemento.N10 = Nz(N, 0, True)
				Case 11
					Elemento.N11 = Nz(N, 0, True)
				Case 12
					Elemento.N12 = Nz(N, 0, True)
				Case 13
					Elemento.N13 = Nz(N, 0, True)
			End Select
		Next

		i = 0
		' Only Booleani may be Nothing; T01 to T10 then keep their defaults.
		If Not IsNothing(Booleani) Then
			For Each B In Booleani
				i += 1
				Select Case i
					Case 1
						Elemento.T01 = Nz(B, False, True)
					Case 2
						Elemento.T02 = Nz(B, False, True)
					Case 3
						Elemento.T03 = Nz(B, False, True)
					Case 4
						Elemento.T04 = Nz(B, False, True)
					Case 5
						Elemento.T05 = Nz(B, False, True)
					Case 6
						Elemento.T06 = Nz(B, False, True)
					Case 7
						Elemento.T07 = Nz(B, False, True)
					Case 8
						Elemento.T08 = Nz(B, False, True)
					Case 9
						Elemento.T09 = Nz(B, False, True)
					Case 10
						Elemento.T10 = Nz(B, False, True)
				End Select
			Next
		End If

		' A failed save raises an exception, so callers of InserisciRecord can see whether the
		' row was saved.
		If Not Addnew(Elemento) Then Throw New InvalidOperationException("WTmpStampa row not saved.")

	End Sub

	''' <summary>
	''' Deletes the user's rows, optionally limited by model and page, where 0 means no limit. For
	''' example, modelli {5, 7} with Pagina 0 deletes the user's Modello 5 rows, then the Modello 7
	''' rows. Returns False on any exception.
	''' </summary>
	Public Function Delete(Optional ByVal modelli As List(Of Integer) = Nothing, Optional ByVal Pagina As Integer = 0) As Boolean
		Dim Esito As Boolean = True
		Try
			Using GenContext = New APWGENContext(Parametri.ConnStringGen)
				If IsNothing(modelli) Then modelli = New List(Of Integer)
				' A lone 0 entry makes the loop run once with no model filter, so Nothing or an
				' empty list removes every model's rows.
				If Not modelli.Any Then modelli.Add(0)
				For Each modello In modelli
					Dim Stmp = GenContext.WTmpStampas.Where(Function(x) x.Idutente = Parametri.IDUtente)
					If modello <> 0 Then Stmp = Stmp.Where(Function(x) x.Modello = modello)
					If Pagina <> 0 Then Stmp = Stmp.Where(Function(x) x.Pagina = Pagina)
					For Each elemento In Stmp
						' Each row is deleted and saved in its own context. After a mid-loop
						' failure, rows already saved stay deleted even though the method returns
						' False.
						Using DelContext = New APWGENContext(Parametri.ConnStringGen)
							DelContext.Remove(elemento)
							DelContext.Entry(elemento).State = EntityState.Deleted
							DelContext.SaveChanges()
						End Using
					Next
				Next
			End Using
		Catch ex As Exception
			Esito = False
		End Try
		Return Esito
	End Function

	''' <summary>
	''' Only positive arguments are assigned; zero or negative values leave the WTmpStampa defaults
	''' in place.
	''' </summary>
	Public Function Addnew(Optional ByVal CodErogante As Integer = 0, Optional ByVal CodPercipiente As Integer = 0,
												 Optional ByVal Modello As Integer = 0, Optional ByVal Quadro As Integer = 0, Optional ByVal Pagina As Integer = 0) As Boolean
	
		Dim Esito As Boolean = True
		Try
			Using GenContext = New APWGENContext(Parametri.ConnStringGen)
				Dim elemento As New WTmpStampa()
				With elemento
					.Idutente = Parametri.IDUtente
					If CodErogante > 0 Then .CodErogante = CodErogante
					If CodPercipiente > 0 Then .CodDipendente = CodPercipiente
					If Pagina > 0 Then .Pagina = Pagina
					If Modello > 0 Then .Modello = Modello
					If Quadro > 0 Then .Quadro = Quadro
				End With
				GenContext.Add(elemento)
				GenContext.SaveChanges()
			End Using
		Catch ex As Exception
			Esito = False
		End Try
		Return Esito
	End Function

	Public Function Addnew(ByVal elemento As WTmpStampa) As Boolean
		Dim Esito As Boolean = True
		Try
			Using GenContext = New APWGENContext(Parametri.ConnStringGen)
				' The passed row's Idutente is overwritten, so any user id the caller set is
				' replaced by the stored one.
				elemento.Idutente = Parametri.IDUtente
				GenContext.Add(elemento)
				GenContext.SaveChanges()
			End Using
		Catch ex As Exception
			Esito = False
		End Try
		Return Esito
	End Function

	''' <summary>
	''' Each filter applies only when its argument is above Nothing, which for Integer is 0. For
	''' example, ContaRecord(Modello:=3) counts the user's rows with Modello 3.
	''' </summary>
	Public Function ContaRecord(Optional ByVal CodErogante As Integer = Nothing, Optional ByVal CodPercipiente As Integer = Nothing,
															Optional ByVal Modello As Integer = Nothing, Optional ByVal Quadro As Integer = Nothing, Optional ByVal Pagina As Integer = Nothing) As Integer
		Dim Esito As Integer = Nothing
		Try
			Using GenContext = New APWGENContext(Parametri.ConnStringGen)
				Dim Elementi = GenContext.WTmpStampas.Where(Function(x) x.Idutente = Parametri.IDUtente)
				If CodErogante > Nothing Then Elementi = Elementi.Where(Function(x) x.CodErogante = CodErogante)
				If CodPercipiente > Nothing Then Elementi = Elementi.Where(Function(x) x.CodDipendente = CodPercipiente)
				If Pagina > Nothing Then Elementi = Elementi.Where(Function(x) x.Pagina = Pagina)
				If Modello > Nothing Then Elementi = Elementi.Where(Function(x) x.Modello = Modello)
				If Quadro > Nothing Then Elementi = Elementi.Where(Function(x) x.Quadro = Quadro)
				Esito = Elementi.Count
			End Using
		Catch ex As Exception
			' Nothing is 0 for Integer, so a failed query and a query with no matching rows both
			' return 0.
			Esito = Nothing
		End Try
		Return Esito
	End Function

End Class
