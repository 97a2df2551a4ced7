' Builds the parts of a UniEMENS XML return that cover CIG adjustments and daily sickness events,
' all on the shared document dom. CreaConguagliCIG walks the TotCIG totals and writes one
' CIGAutorizzata entry per authorisation, with a debit part, a credit part or both. It then passes
' the same container to CreaCongCIGOAltre, which handles the AOR rows. CaricaGiornalieraMalattia
' fills the shared ListaGiornalieraMalattia for one employee and month. TestaPresenzaMalattia,
' CreaElementoGGMalattia and RestituisciPUCMalattia read that list, so it must be loaded first for
' the same employee and period. Exceptions are caught and added to Costanti_VarGlob.ListaErrori
' instead of being raised.
Imports RenvoLin
Imports APWUtility
Imports System.Data.SqlClient
Imports System.Xml
Imports RenvoLin.mdlUtilDatabase
Partial Module UniEMENS

#Region "Variabili"


#End Region


	''' <summary>
	''' Returns True only when at least one authorisation produced an ordinary, extraordinary or
	''' derogation block. Failures are logged, and the function then returns whatever esisteCIG held
	''' when the exception occurred.
	''' </summary>
	Private Function CreaConguagliCIG(Parent As XmlElement) As Boolean
		Dim Riga As XmlElement
		Dim Dato As XmlElement
		Dim AutCig As XmlElement
		Dim DatoAus As XmlElement
		Dim esito As Boolean = True
		Dim ok As Boolean = False
		Dim esisteCIG As Boolean = False
		Dim ConguagliCIG As XmlElement = dom.CreateElement("ConguagliCIG")
		Try
			' The loop starts at index 1, so element 0 of TotCIG is never read.
			For i As Integer = 1 To UBound(TotCIG)
				With TotCIG(i)
					ok = False
					' A row whose additional contribution and adjustment amount are both zero
					' produces nothing, not even an empty CIGAutorizzata.
					If Not (.CtrAdd = 0 And .CIGCong = 0) Then
						Riga = dom.CreateElement("CIGAutorizzata")
						Dato = dom.CreateElement("NumAutorizzazione")
						Select Case .Codice
							Case "CSR", "COR", "CDR"
								' For these codes the number is the text after a slash at position
								' 17. For example, "ABCDEFGHIJKLMNOP/123" gives "123". If the
								' slash is missing or sits anywhere else, the number is written
								' empty.
								If InStr(.Autorizzazione, "/") = 17 Then
									Dato.InnerText = Mid(.Autorizzazione, 18)
								Else
									Dato.InnerText = ""
								End If
							Case Else
								Dato.InnerText = .Autorizzazione
						End Select
						Riga.AppendChild(Dato)
						Dato = Nothing
						AutCig = Nothing
						' The code picks the wrapper element and the tag family (CIGO, CIGS or
						' CIGD). Any other code leaves AutCig as Nothing and ok as False, so the
						' row is dropped.
						Select Case .Codice
							Case "CGO", "COR"
								AutCig = dom.CreateElement("CIGOrd", "")
								' The debit side comes from CtrAdd together with its causale
								' CodCausAdd. The credit side below comes from CIGCong. Both can
								' appear under the same wrapper.
								If .CtrAdd <> 0 Then
									'Sezione Congagli a Debito
									DatoAus = dom.CreateElement("CongCIGOADebito")
									Dato = dom.CreateElement("CongCIGOCausAdd")
									Dato.InnerText = .CodCausAdd
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									Dato = dom.CreateElement("CongCIGOImpAdd")
									Dato.InnerText = CStr(.CtrAdd)
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
								If .CIGCong <> 0 Then
									'Sezione Congagli a Credito
									DatoAus = dom.CreateElement("CongCIGOACredito")
									Dato = dom.CreateElement("CongCIGOAltre")
									Dim DatoAus2 As XmlElement
									DatoAus2 = dom.CreateElement("CongCIGOAltCaus")
									' The ordinary credit is always written under the "Altre" form
									' with the fixed causale L038.
									DatoAus2.InnerText = "L038"
									Dato.AppendChild(DatoAus2)
									DatoAus2 = Nothing
									DatoAus2 = dom.CreateElement("CongCIGOAltImp")
									DatoAus2.InnerText = .CIGCong
									Dato.AppendChild(DatoAus2)
									DatoAus2 = Nothing
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
							Case "CGS", "CSR", "SOL", "SLR"
								AutCig = dom.CreateElement("CIGStraord")
								If .CtrAdd <> 0 Then
									'Sezione Congagli a Debito
									DatoAus = dom.CreateElement("CongCIGSADebito")
									Dato = dom.CreateElement("CongCIGSCausAdd")
									Dato.InnerText = .CodCausAdd
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									Dato = dom.CreateElement("CongCIGSImpAdd")
									Dato.InnerText = CStr(.CtrAdd)
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
								If .CIGCong <> 0 Then
									'Sezione Congagli a Credito
									DatoAus = dom.CreateElement("CongCIGSACredito")
									' In extraordinary CIG the credit is a bare amount with no
									' causale.
									Dato = dom.CreateElement("CongCIGSImporto")
									Dato.InnerText = .CIGCong
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
							Case "CGD", "CDR"
								AutCig = dom.CreateElement("CIGinDeroga")
								If .CtrAdd <> 0 Then
									'Sezione Congagli a Debito
									DatoAus = dom.CreateElement("CongCIGDADebito")
									Dato = dom.CreateElement("CongCIGDCausAdd")
									Dato.InnerText = .CodCausAdd
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									Dato = dom.CreateElement("CongCIGDImpAdd")
									Dato.InnerText = CStr(.CtrAdd)
									DatoAus.AppendChild(Dato)
									Dato = Nothing
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
								If .CIGCong <> 0 Then
									'Sezione Congagli a Credito
									DatoAus = dom.CreateElement("CongCIGDACredito")
									' Only the listed causali go under the "Altre" form, which
									' carries the causale and the amount. Every other causale
									' writes just the amount.
									Select Case .CodCausUniEmens
										Case "G808", "G809", "G811", "G812", "G813"
											Dato = dom.CreateElement("CongCIGDAltre")
											Dim DatoAus2 As XmlElement
											DatoAus2 = dom.CreateElement("CongCIGDAltCaus")
											DatoAus2.InnerText = .CodCausUniEmens
											Dato.AppendChild(DatoAus2)
											DatoAus2 = Nothing
											DatoAus2 = dom.CreateElement("CongCIGDAltImp")
											DatoAus2.InnerText = .CIGCong
											Dato.AppendChild(DatoAus2)
											DatoAus2 = Nothing
											DatoAus.AppendChild(Dato)
											Dato = Nothing
										Case Else
											Dato = dom.CreateElement("CongCIGDImporto")
											Dato.InnerText = .CIGCong
											DatoAus.AppendChild(Dato)
											Dato = Nothing
									End Select
									AutCig.AppendChild(DatoAus)
									DatoAus = Nothing
									ok = True
								End If
						End Select
						' The row and its wrapper are attached only when a debit or credit section
						' was actually added.
						If ok Then
							Riga.AppendChild(AutCig)
							ConguagliCIG.AppendChild(Riga)
							Riga = Nothing
							esisteCIG = True
						Else
							'se l'importo è a zero non va scritto !!!!
							esito = True
						End If
					End If
				End With
			Next
			If esisteCIG Then
				' The container is added to Parent only if it holds at least one child.
				If ConguagliCIG.ChildNodes.Count <> 0 Then
					Parent.AppendChild(ConguagliCIG)
				End If
			End If
			If esito Then
				' The AOR rows are added to the same ConguagliCIG node, and the container is
				' appended to Parent again when that call reports output.
				If CreaCongCIGOAltre(ConguagliCIG) Then
					Parent.AppendChild(ConguagliCIG)
				End If
			End If

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaConguagliCIG")
		End Try
		Return esisteCIG
	End Function

	''' <summary>
	''' Handles only rows with code AOR and writes them under a FondoSol branch. The credit side
	''' takes precedence: the debit from CtrAdd is considered only when CIGCong is zero. The
	''' function returns True through its own name once any row is written, and otherwise keeps the
	''' default False.
	''' </summary>
	Private Function CreaCongCIGOAltre(Parent As XmlElement) As Boolean
		Dim Ramo As XmlElement = Nothing
		Dim DatoAus As XmlElement = Nothing
		Dim DatoAus2 As XmlElement = Nothing
		Dim DatoAus3 As XmlElement = Nothing
		Dim DatoAus4 As XmlElement = Nothing
		Dim esito As Boolean = False

		Try
			For i As Integer = 1 To UBound(TotCIG)
				With TotCIG(i)
					' A new CIGAutorizzata is created for every row, but it is attached only when
					' esito becomes True for that row.
					Ramo = dom.CreateElement("CIGAutorizzata")
					esito = False
					Select Case .Codice
						Case "AOR"
							DatoAus = dom.CreateElement("FondoSol")
							If .CIGCong <> 0 Then
								DatoAus2 = dom.CreateElement("CongFSolACredito")
								DatoAus4 = dom.CreateElement("NumAutorizzazione")
								' The same slash rule applies as for CSR, COR and CDR: the number
								' is the text after position 17, or empty.
								If InStr(.Autorizzazione, "/") = 17 Then
									DatoAus4.InnerText = Mid(.Autorizzazione, 18)
								Else
									DatoAus4.InnerText = ""
								End If
								Ramo.AppendChild(DatoAus4)
								' The causale and amount are written only when a UniEMENS causale
								' code exists. Without one, esito stays False and the whole row is
								' discarded, even though the authorisation number was already
								' added to Ramo.
								If .CodCausUniEmens <> "" Then
									DatoAus3 = dom.CreateElement("CongFSolCausaleACredito")
									DatoAus3.InnerText = .CodCausUniEmens
									DatoAus2.AppendChild(DatoAus3)
									DatoAus3 = Nothing
									DatoAus3 = dom.CreateElement("CongFSolImportoACredito")
									DatoAus3.InnerText = .CIGCong
									DatoAus2.AppendChild(DatoAus3)
									DatoAus3 = Nothing
									esito = True
								End If
							Else
								If .CtrAdd <> 0 Then
									DatoAus2 = dom.CreateElement("CongFSolADebito")
									DatoAus4 = dom.CreateElement("NumAutorizzazione")
									If InStr(.Autorizzazione, "/") = 17 Then
										DatoAus4.InnerText = Mid(.Autorizzazione, 18)
									Else
										DatoAus4.InnerText = ""
									End If
									Ramo.AppendChild(DatoAus4)
									If .CodCausUniEmens <> "" Then
										DatoAus3 = dom.CreateElement("CongFSolCausaleADebito")
										DatoAus3.InnerText = .CodCausUniEmens
										DatoAus2.AppendChild(DatoAus3)
										DatoAus3 = Nothing
										DatoAus3 = dom.CreateElement("CongFSolImportoADebito")
										DatoAus3.InnerText = .CtrAdd
										DatoAus2.AppendChild(DatoAus3)
										DatoAus3 = Nothing
										esito = True
									End If
								End If
							End If
					End Select
					If esito Then
						CreaCongCIGOAltre = True
						DatoAus.AppendChild(DatoAus2)
						Ramo.AppendChild(DatoAus)
						If Ramo.ChildNodes.Count <> 0 Then
							Parent.AppendChild(Ramo)
						End If
					End If
				End With
			Next

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaCongCIGOAltre")
		End Try
	End Function

	''' <summary>
	''' Builds the company-level section from the template rows at level 127, in list order. The row
	''' with Ordinamento 0 creates the element named by its Chiave, and every later row adds a
	''' branch (Tipo 0) or a leaf under that element. The Ordinamento 0 row therefore has to come
	''' before its children.
	''' </summary>
	Private Sub CreaDenunciaAziendale(ByRef Parent As XmlElement)
		Dim Nodo As XmlElement = Nothing
		Try
			Dim daCreare As List(Of cls_M_Uniemens.T_UniEMENS) = cUniEMENS.M_UniEMENS.FindAll(Function(x) x.Livello.Equals(127))
			Dim esito As Boolean
			For Each r In daCreare
				Select Case r.Ordinamento
					Case 0
						Nodo = dom.CreateElement(r.Chiave)
						esito = TestAttributo(Nodo, r)

						Parent.AppendChild(Nodo)
						Dim obbligatorio As Integer = CInt(Utilità.Nz(r.Obbligatorio, 0, True))
					Case Else
						If r.Tipo = 0 Then 'ramo
							esito = esito Or CreaRamoXML(Nodo, r.Sottolivello, False, "")
						Else
							esito = esito Or CreaFogliaXML(Nodo, CType(r, cls_M_Uniemens.T_UniEMENS))
						End If
				End Select
			Next
			' The totals are reset once the company section is written, so later sections start
			' from zero.
			AzzeraTotalizzatori()

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaDenunciaAziendale")
		End Try
	End Sub

	''' <summary>
	''' Replaces the contents of ListaGiornalieraMalattia with the sickness days of one employee of
	''' one paying entity for the year and month of Periodo. Nullable text columns become empty
	''' strings and RetribuzionePersa becomes 0.
	''' </summary>
	Private Sub CaricaGiornalieraMalattia(CodErogante As Integer, CodDipendente As Integer, Periodo As Date)
		Dim sql As String
		Dim RSG As SqlDataReader = Nothing

		Try
			' The list is cleared first, so on a query error it stays empty rather than keeping
			' the previous employee's days.
			ListaGiornalieraMalattia.Clear()

			sql = "SELECT * FROM vw_TabMalattiaGiornaliera "
			sql &= " WHERE CodErogante = " & CodErogante
			sql &= " AND CodDipendente = " & CodDipendente
			sql &= " AND Anno = " & Format(Periodo, "yyyy")
			sql &= " AND Mese = " & Format(Periodo, "MM")

			EseguiSQLRS(sql, RSG, GlobEro.CreateCommand)
			Dim giornaliera As TGiornalieraMalattia
			While RSG.Read
				giornaliera = New TGiornalieraMalattia
				giornaliera.IDPratica = RSG("IDPratica")
				giornaliera.IDDipendente = CodDipendente
				giornaliera.CodiceErogante = CodErogante
				giornaliera.Data = RSG("Data")
				giornaliera.TipoCopertura = RSG("TipoCoperturaGiorno")
				giornaliera.PUC = Utilità.Nz(RSG("PUC"), String.Empty, True)
				giornaliera.Protocollo = Utilità.Nz(RSG("Protocollo"), String.Empty, True)
				giornaliera.DataInizio = Utilità.Nz(RSG("DataInizio"), String.Empty, True)
				giornaliera.RetribuzionePersa = Utilità.Nz(RSG("RetribuzionePersa"), 0, True)

				ListaGiornalieraMalattia.Add(giornaliera)

			End While
			RSG.Close()

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaGiornalieraMalattia")
		Finally
			' This closes the reader when an exception skipped the normal Close.
			If RSG IsNot Nothing AndAlso Not RSG.IsClosed Then RSG.Close()
		End Try
	End Sub

	''' <summary>
	''' Returns True when the loaded list holds an entry for day gg of the period's month. It
	''' returns False when the list is Nothing, when there is no match, or when building the date
	''' fails. For example, gg = 5 builds "5/" followed by the period's "MM/yyyy", which is parsed
	''' with CDate under the current culture.
	''' </summary>
	Private Function TestaPresenzaMalattia(clGesPresenzeLU As cls_P_GesPresenzeLU, gg As Integer, Periodo As Date) As Boolean
		Dim presenzaMalattia As Boolean = False
		Try
			If Not IsNothing(ListaGiornalieraMalattia) Then
				'Seleziono il giorno di malattia
				Dim giornaliera As TGiornalieraMalattia = ListaGiornalieraMalattia.FirstOrDefault(Function(x) x.Data = CDate(gg & "/" & Format(Periodo, "MM/yyyy")))
				If Not IsNothing(giornaliera) Then
					presenzaMalattia = (giornaliera.Data = CDate(gg & "/" & Format(Periodo, "MM/yyyy")))
				End If
			End If
		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in TestaPresenzaMalattia")
		End Try
		Return presenzaMalattia
	End Function

	''' <summary>
	''' Before the period threshold nothing is built and Struttura is left unchanged. From the
	''' threshold on, Struttura is replaced with a new Giorno element, marked as not worked,
	''' carrying a MAL event. The yyyyMM text compares correctly as a string because both sides have
	''' six digits.
	''' </summary>
	Private Sub CreaElementoGGMalattia(ByRef Struttura As XmlElement, giorno As Integer, CodErogante As Integer, CodDipendente As Integer, Periodo As Date)
		Dim subStruttura As XmlElement
		Dim subSubStruttura As XmlElement

		Dim TipoCopertura As String = String.Empty
		Dim PUC As String = String.Empty
		Dim Protocollo As String = String.Empty
		Dim DataInizio As String = String.Empty

		Try
			If Format(Periodo, "yyyyMM") >= "202603" Then

				If Not IsNothing(ListaGiornalieraMalattia) Then
					'Seleziono il giorno di malattia
					Dim giornaliera As TGiornalieraMalattia = ListaGiornalieraMalattia.FirstOrDefault(Function(x) x.Data = CDate(giorno & "/" & Format(Periodo, "MM/yyyy")))
					' If no entry exists for the day, all four values stay empty, and the event is
					' then written with type DT and empty text.
					If Not IsNothing(giornaliera) AndAlso giornaliera.Data = CDate(giorno & "/" & Format(Periodo, "MM/yyyy")) Then
						TipoCopertura = giornaliera.TipoCopertura
						PUC = giornaliera.PUC
						Protocollo = giornaliera.Protocollo
						DataInizio = giornaliera.DataInizio
					End If
				End If

				Struttura = dom.CreateElement("Giorno")
				Struttura.SetAttribute("GG", giorno)

				subStruttura = dom.CreateElement("Lavorato")
				subStruttura.InnerText = "N"
				Struttura.AppendChild(subStruttura)
				subStruttura = Nothing

				subStruttura = dom.CreateElement("TipoCoperturaGiorn")
				subStruttura.InnerText = TipoCopertura
				Struttura.AppendChild(subStruttura)
				subStruttura = Nothing

				subSubStruttura = dom.CreateElement("EventoGiorn")

				subStruttura = dom.CreateElement("CodiceEventoGiorn")
				subStruttura.InnerText = "MAL"
				subSubStruttura.AppendChild(subStruttura)
				subStruttura = Nothing
				subStruttura = dom.CreateElement("InfoAggEvento")
				' The identifier follows a fixed priority: PUC (CM) first, then protocol (PR),
				' then start date (DT). RestituisciPUCMalattia uses the same order.
				If PUC <> String.Empty Then
					subStruttura.SetAttribute("TipoInfoAggEvento", "CM")
					subStruttura.InnerText = PUC
				ElseIf Protocollo <> String.Empty Then
					subStruttura.SetAttribute("TipoInfoAggEvento", "PR")
					subStruttura.InnerText = Protocollo
				Else
					subStruttura.SetAttribute("TipoInfoAggEvento", "DT")
					subStruttura.InnerText = DataInizio
				End If
				subSubStruttura.AppendChild(subStruttura)
				subStruttura = Nothing

				Struttura.AppendChild(subSubStruttura)
				subSubStruttura = Nothing
			End If

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CreaElementoGGMalattia")
		End Try

	End Sub

	''' <summary>
	''' Returns one prefixed identifier per distinct PUC, protocol and start-date combination in the
	''' loaded list. For example, ten days that share PUC "X" produce the single entry "CM_X", while
	''' a day with only a protocol "P" adds "PR_P".
	''' </summary>
	Private Function RestituisciPUCMalattia(CodErogante As Integer, CodDipendente As Integer, Periodo As Date) As List(Of String)
		Dim sql As String = String.Empty
		Dim pucList As List(Of String) = New List(Of String)
		Try

			' The anonymous type uses Key fields, so Distinct compares the three values and not
			' object references.
			Dim listaDistinct = ListaGiornalieraMalattia.Select(Function(x) New With {Key x.PUC, Key x.Protocollo, Key x.DataInizio}).Distinct.ToList()
			For Each Elemento In listaDistinct
				If Elemento.PUC <> String.Empty Then
					pucList.Add("CM_" & Elemento.PUC)
				ElseIf Elemento.Protocollo <> String.Empty Then
					pucList.Add("PR_" & Elemento.Protocollo)
				Else
					pucList.Add("DT_" & Elemento.DataInizio)
				End If
			Next

		Catch ex As Exception
			Costanti_VarGlob.ListaErrori.Add(ex.Message & " in RestituisciPUCMalattia")
		End Try
		Return pucList
	End Function

End Module
