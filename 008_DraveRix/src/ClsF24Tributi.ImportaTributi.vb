' Turns the F24 lines held in F24.ListaTributi into database rows, after first adding lines that
' recover open credits. CalcolaCreditiErogante reads the original credits of Parametri.CodErogante
' and works out how much of each is still unrecovered. It caps that by CapienzaF24, appends an F24
' line to ListaTributi and stages a linked recovery row. Each ImportaTributi* method takes the
' ListaTributi lines of one section, ordered by Nuri, and inserts one row per line into that
' section's table with a single SaveChanges. Credit lines reach the database only if
' CalcolaCreditiErogante runs before the Erario, Regioni and Comuni imports. Every method hands
' exceptions to GestioneMessaggi.GestisciErrore and does not rethrow them.
Imports SyriVio.Models
Imports F24.F24Dati
Imports FeniceUCCore.Variabili
Imports FENRegistroEventiCore
Imports Microsoft.EntityFrameworkCore
Imports FeniceUCCore

Partial Public Class ClsF24Tributi

	Public Sub CalcolaCreditiErogante()
		' Holds the lines this run adds, so the Catch block can take exactly those back off the
		' shared ListaTributi.
		Dim tributiAggiunti As New List(Of F24.F24Dati)
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
				' Selects only original credits (Recupero False) whose Periodo is empty or not
				' after Parametri.Periodo. Recovery rows are excluded here and are counted below
				' instead.
				For Each cred As SyriVio.Models.GCreditiF24 In
																	faDb.GCreditiF24s.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) AndAlso x.Recupero = False AndAlso (x.Periodo.Equals("") Or x.Periodo <= Parametri.Periodo))

					Dim tributo As F24.F24Dati = Nothing
					Dim sommaRecuperati As Double = 0
					' The sum runs on its own context while the outer query is still being
					' enumerated. It sees only saved recovery rows, not the ones staged on faDb
					' earlier in this loop.
					Using faDb2 As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
						sommaRecuperati = faDb2.GCreditiF24s.Where(Function(x) x.Idcredito.Equals(cred.Id) AndAlso x.Recupero = True).Sum(Function(x) x.Importo)
					End Using
					' For example, a credit of 500 with 200 already recovered leaves 300. If
					' CapienzaF24 then returns 120, only 120 is used.
					Dim creditoDaRecuperare As Double = cred.Importo - sommaRecuperati

					creditoDaRecuperare = APWUtility.Utilità.Min(creditoDaRecuperare, CapienzaF24(Variabili.F24Sezione.Tutte, 0))
					' A zero or negative remainder, or a section and code pair not listed below,
					' leaves tributo Nothing. Nothing is then added to ListaTributi or recorded.
					If creditoDaRecuperare > 0 Then
						Select Case cred.Sezione
							Case "1 - Erario"
								Select Case cred.CodTributo
									Case "1627"
										' The remaining amount goes in the argument after the two
										' zeros. The year is the last four characters of Anno, and
										' no region or municipality code is set for Erario.
										tributo = New F24.F24Dati(F24Sezione.Erario, String.Empty, cred.CodTributo, "", Right(Anno, 4), 0R, 0R, creditoDaRecuperare, 0R, 0R, 0R, False, False, False, True, "", "", "", "") With {.CentriDiCosto = "-1", .CreditoAutomatico = True}
								End Select
							Case "2 - Regione"
								Select Case cred.CodTributo
									Case "1669"
										' Regioni and Comuni lines also carry the credit's
										' CodRegCom.
										tributo = New F24.F24Dati(F24Sezione.Regioni, cred.CodRegCom, cred.CodTributo, String.Empty, Right(Anno, 4), 0R, 0R, creditoDaRecuperare, 0R, 0R, 0R, False, False, False, True, String.Empty, String.Empty, String.Empty, String.Empty) With {.CentriDiCosto = "-1", .CreditoAutomatico = True}
								End Select
							Case "3 - Enti Locali"
								Select Case cred.CodTributo
									Case "1671"
										tributo = New F24.F24Dati(F24Sezione.Comuni, cred.CodRegCom, cred.CodTributo, String.Empty, Right(Anno, 4), 0R, 0R, creditoDaRecuperare, 0R, 0R, 0R, False, False, False, True, String.Empty, String.Empty, String.Empty, String.Empty) With {.CentriDiCosto = "-1", .CreditoAutomatico = True}
								End Select
						End Select
					End If

					If Not IsNothing(tributo) Then
						F24.ListaTributi.Add(tributo)
						tributiAggiunti.Add(tributo)
						' Idcredito links this row to the original credit, so the next run's sum
						' subtracts its Importo. It is stamped with the current Parametri.Periodo.
						Dim credRecuperato As New SyriVio.Models.GCreditiF24 With {.CodErogante = cred.CodErogante, .Id = Guid.NewGuid(), .Sezione = cred.Sezione, .CodTributo = cred.CodTributo, .CodRegCom = cred.CodRegCom, .Importo = creditoDaRecuperare, .Periodo = Parametri.Periodo, .Recupero = True, .Idcredito = cred.Id}
						faDb.GCreditiF24s.Add(credRecuperato)
					End If

				Next
				' One save for all recovery rows. If an exception occurs first, none are saved,
				' and the lines added to ListaTributi in this run are removed again.
				faDb.SaveChanges()
			End Using
		Catch ex As Exception
			For Each t As F24.F24Dati In tributiAggiunti
				F24.ListaTributi.Remove(t)
			Next
			GestioneMessaggi.GestisciErrore(ex, "CalcolaCreditiErogante")
		End Try
	End Sub

	''' <summary>
	''' A set flag in ControlloInserimenti skips lines. Erario1712 covers code 1712, while
	''' Erario1713 covers 1713, 1627 and 6781. That includes the 1627 credit lines built by
	''' CalcolaCreditiErogante.
	''' </summary>
	Public Sub ImportaTributiErario(ControlloInserimenti As F24.T_ControlloInserimenti)
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
				Dim elencoTributiImportare = (From x As F24.F24Dati In F24.ListaTributi
																			Where x.Sezione.Equals(Variabili.F24Sezione.Erario)).OrderBy(Function(x) x.Nuri).ToList
				For Each trib In elencoTributiImportare
					Dim tImportare = True

					Select Case trib.CoTr
						Case "1712"
							If ControlloInserimenti.Erario1712 Then tImportare = False
						Case "1713", "1627", "6781"
							If ControlloInserimenti.Erario1713 Then tImportare = False
					End Select

					If tImportare Then
						' Foglio is appended to Peri as two digits, so sheet 3 adds "03". The
						' amounts are rounded to two decimals. DaRavvedere and DaRateizzare are
						' set to False here instead of being copied from the line.
						Dim f24erario = New SyriVio.Models.FF24erario With {.CodErogante = trib.CodErogante, .Peri = trib.Peri & Format(trib.Foglio, "00"), .Nuri = trib.Nuri, .CoTr = trib.CoTr, .Rate = trib.Rate, .Anno = trib.Anno, .Rite = Utilità.Arrotonda(trib.Rite, 2), .ImDe = Utilità.Arrotonda(trib.ImDe, 2), .ImCr = Utilità.Arrotonda(trib.ImCr, 2), .Rest = Utilità.Arrotonda(trib.Rest, 2), .Cred = Utilità.Arrotonda(trib.Cred, 2), .Inte = trib.Inte, .Ravve = trib.Ravve, .DaRavvedere = False, .ErrRavv = trib.ErrRavv, .DaRateizzare = False}
						faDb.FF24erarios.Add(f24erario)
					End If
				Next
				' One save per call, so a failure stores none of this section's rows. The lines
				' stay in ListaTributi.
				faDb.SaveChanges()
			End Using
		Catch ex As Exception
			GestioneMessaggi.GestisciErrore(ex, "ImportaTributiErario")
		End Try
	End Sub

	Public Sub ImportaTributiINPS()
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)

				Dim elencoTributiImportare = (From x As F24.F24Dati In F24.ListaTributi
																			Where x.Sezione.Equals(Variabili.F24Sezione.INPS)).OrderBy(Function(x) x.Nuri).ToList
				For Each trib In elencoTributiImportare

					' The INPS amounts are copied without rounding, unlike the other sections.
					Dim FF24inp = New SyriVio.Models.FF24inp With {.CodErogante = trib.CodErogante, .Peri = trib.Peri & Format(trib.Foglio, "00"), .Nuri = trib.Nuri, .CoSe = trib.CoSe, .CaCo = trib.CaCo, .Main = trib.Main, .Peda = trib.Peda, .Peal = trib.Peal, .ImDe = trib.ImDe, .ImCr = trib.ImCr, .DaRateizzare = trib.DaRateizzare}
					faDb.FF24inps.Add(FF24inp)
				Next
				faDb.SaveChanges()
			End Using
		Catch ex As Exception
			GestioneMessaggi.GestisciErrore(ex, "ImportaTributiINPS")
		End Try
	End Sub

	Public Sub ImportaTributiRegioni()
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)

				Dim elencoTributiImportare = (From x As F24.F24Dati In F24.ListaTributi
																			Where x.Sezione.Equals(Variabili.F24Sezione.Regioni)).OrderBy(Function(x) x.Nuri).ToList
				For Each trib In elencoTributiImportare
					' Rite is copied unrounded here, while the other amounts are rounded to two
					' decimals.
					Dim FF24regioni = New SyriVio.Models.FF24regioni With {.CodErogante = trib.CodErogante, .Peri = trib.Peri & Format(trib.Foglio, "00"), .Nuri = trib.Nuri, .CoRe = trib.CoRe, .CoTr = trib.CoTr, .Rate = trib.Rate, .Anno = trib.Anno, .Rite = trib.Rite, .ImDe = Utilità.Arrotonda(trib.ImDe, 2), .ImCr = Utilità.Arrotonda(trib.ImCr, 2), .Rest = Utilità.Arrotonda(trib.Rest, 2), .Cred = Utilità.Arrotonda(trib.Cred, 2), .Inte = trib.Inte, .Ravve = trib.Ravve, .DaRavvedere = trib.DaRavvedere, .ErrRavv = trib.ErrRavv, .DaRateizzare = trib.DaRateizzare}
					faDb.FF24regionis.Add(FF24regioni)
				Next
				faDb.SaveChanges()
			End Using
		Catch ex As Exception
			GestioneMessaggi.GestisciErrore(ex, "ImportaTributiRegioni")
		End Try
	End Sub

	Public Sub ImportaTributiComuni()
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)

				Dim elencoTributiImportare = (From x As F24.F24Dati In F24.ListaTributi
																			Where x.Sezione.Equals(Variabili.F24Sezione.Comuni)).OrderBy(Function(x) x.Nuri).ToList
				For Each trib In elencoTributiImportare
					' Cred is copied unrounded. Ravv, Varia, Acc, Saldo and Nimm are carried only
					' by this section.
					Dim FF24comuni = New SyriVio.Models.FF24comuni With {.CodErogante = trib.CodErogante, .Peri = trib.Peri & Format(trib.Foglio, "00"), .Nuri = trib.Nuri, .Core = trib.CoRe, .CoTr = trib.CoTr, .Rate = trib.Rate, .Anno = trib.Anno, .Rite = Utilità.Arrotonda(trib.Rite, 2), .ImDe = Utilità.Arrotonda(trib.ImDe, 2), .ImCr = Utilità.Arrotonda(trib.ImCr, 2), .Rest = Utilità.Arrotonda(trib.Rest, 2), .Cred = trib.Cred, .Ravv = trib.Ravv, .Varia = trib.Varia, .Acc = trib.Acc, .Saldo = trib.Saldo, .Nimm = trib.Nimm, .Inte = trib.Inte, .Ravve = trib.Ravve, .DaRavvedere = trib.DaRavvedere, .ErrRavv = trib.ErrRavv, .DaRateizzare = trib.DaRateizzare}
					faDb.FF24comunis.Add(FF24comuni)
				Next
				faDb.SaveChanges()
			End Using
		Catch ex As Exception
			GestioneMessaggi.GestisciErrore(ex, "ImportaTributiComuni")
		End Try
	End Sub

	Public Sub ImportaTributiInail()
		Try
			Using faDb As New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)

				Dim elencoTributiImportare = (From x As F24.F24Dati In F24.ListaTributi
																			Where x.Sezione.Equals(Variabili.F24Sezione.INAIL)).OrderBy(Function(x) x.Nuri).ToList
				For Each trib In elencoTributiImportare
					' INAIL rows hold only the ImDe and ImCr amounts, both rounded to two
					' decimals, along with the policy and reference fields.
					Dim FF24inail = New SyriVio.Models.FF24inail With {.CodErogante = trib.CodErogante, .Peri = trib.Peri & Format(trib.Foglio, "00"), .Nuri = trib.Nuri, .CoSe = trib.CoSe, .PoNu = trib.PoNu, .PoCc = trib.PoCC, .Nume = trib.Nume, .Caus = trib.Caus, .ImDe = Utilità.Arrotonda(trib.ImDe, 2), .ImCr = Utilità.Arrotonda(trib.ImCr, 2)}
					faDb.FF24inails.Add(FF24inail)
				Next
				faDb.SaveChanges()

			End Using
		Catch ex As Exception
			GestioneMessaggi.GestisciErrore(ex, "ImportaTributiInail")
		End Try
	End Sub


End Class
