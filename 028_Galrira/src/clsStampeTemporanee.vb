' Builds one row of temporary print data for the current user and writes it to the W_TmpStampa
' table. The constructor loads the table's current rows. Addnew creates a row with default values
' and the given keys, AddField sets columns by name, and UpdateDT inserts that row through the
' table adapter. Delete removes the user's rows, either all of them or those of one model.
' AddField and UpdateDT work on the row Addnew created, so Addnew must run first, and every
' adapter uses the GlobConnStringGen connection string.
Imports Galrira.AppGenTableAdapters

''' <summary>
''' classe per gestire i dati delle stampe temporanee
''' </summary>
''' <remarks></remarks>
Public Class clsStampeTemporanee

	''' <summary>
	''' Filled once by the constructor and used as the schema for new rows; later inserts do not
	''' change it.
	''' </summary>
	Private dtTmpStampe As AppGen.W_TmpStampaDataTable
	''' <summary>
	''' Row currently being built; it stays Nothing until Addnew runs, so AddField and UpdateDT need
	''' Addnew first.
	''' </summary>
	Private drTempStampe As AppGen.W_TmpStampaRow
	''' <summary>
	''' datatble containerester delle stampe
	''' </summary>
	''' <value>W_TmpStampaDataTable</value>
	''' <returns>W_TmpStampaDataTable</returns>
	''' <remarks></remarks>
	Public Property dataTable() As DataTable
		Get
			Return dtTmpStampe
		End Get
		Set(ByVal value As DataTable)
		End Set
	End Property
	''' <summary>
	''' DataRow in edit
	''' </summary>
	''' <value>W_TmpStampaRow</value>
	''' <returns>W_TmpStampaRow</returns>
	''' <remarks></remarks>
	Public Property datarow() As DataRow
		Get
			Return drTempStampe
		End Get
		Set(ByVal value As DataRow)
		End Set
	End Property
	''' <summary>
	''' costructor
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
		Dim adpTmp As New W_TmpStampaTableAdapter
		adpTmp.Connection.ConnectionString = sc_SisCalc.GlobConnStringGen
		' GetData returns a new table filled by the adapter's select, loaded once for each
		' instance.
		dtTmpStampe = adpTmp.GetData
	End Sub
	''' <summary>
	''' interialize datatable for a new report
	''' </summary>
	''' <param name="Erogante"></param>
	''' <param name="Percipiente"></param>
	''' <param name="modello"></param>
	''' <param name="Quadro"></param>
	''' <param name="Pagina"></param>
	''' <remarks></remarks>
	Public Sub Addnew(Optional ByVal Erogante As Long = Nothing,
										 Optional ByVal Percipiente As Long = Nothing,
										 Optional ByVal modello As Integer = Nothing,
										 Optional ByVal Quadro As Integer = Nothing,
										 Optional ByVal Pagina As Integer = Nothing)

		Dim adpTmp As New W_TmpStampaTableAdapter
		adpTmp.Connection.ConnectionString = sc_SisCalc.GlobConnStringGen

		' NewRow gives a row with the table's schema, but the row is not added to the table's Rows
		' collection.
		drTempStampe = dtTmpStampe.NewRow
		drTempStampe.BeginEdit()
		'imposta tutti i cambi con valore di default
		For i As Integer = 0 To dtTmpStampe.Columns.Count - 1
			' Defaults are chosen by column position: indexes 0-6 and 212-258 get 0, 7-211 get an
			' empty string, and any column past 258 keeps its schema default; changing the column
			' order of W_TmpStampa changes which columns get which value.
			Select Case i
				Case Is <= 6
					drTempStampe.Item(dtTmpStampe.Columns.Item(i)) = 0
				Case 7 To 211
					drTempStampe.Item(dtTmpStampe.Columns.Item(i)) = ""
				Case 212 To 258
					drTempStampe.Item(dtTmpStampe.Columns.Item(i)) = 0
			End Select
		Next
		' The keys are written after the defaults, so they overwrite the zeros; an omitted
		' optional argument arrives as 0, because Nothing is 0 for numeric types.
		drTempStampe.IDUtente = GlobU.IDUtente
		drTempStampe.CodErogante = Erogante
		drTempStampe.CodDipendente = Percipiente
		drTempStampe.Modello = modello
		drTempStampe.Quadro = Quadro
		drTempStampe.Pagina = Pagina
		drTempStampe.EndEdit()
	End Sub
	''' <summary>
	''' aggiunge o modofica un campo
	''' </summary>
	''' <param name="nomeCampo">nome del canpo</param>
	''' <param name="valore">valore da inserire</param>
	''' <remarks></remarks>
	Public Sub AddField(ByVal nomeCampo As String,
											ByVal valore As Object)
		drTempStampe.BeginEdit()
		' nomeCampo must match a column name, and an unknown name throws; the value is converted
		' to the column's type.
		drTempStampe.Item(nomeCampo) = valore
		drTempStampe.EndEdit()
	End Sub
	''' <summary>
	''' aggiunge la riga al datatable
	''' </summary>
	''' <remarks></remarks>
	Public Sub UpdateDT()
		Dim adpTmp As New W_TmpStampaTableAdapter
		adpTmp.Connection.ConnectionString = sc_SisCalc.GlobConnStringGen
		With drTempStampe
			' Every field of the current row is passed as an argument, and the insert goes
			' straight to the database without touching dtTmpStampe, so the dataTable property
			' will not show the row; calling this twice inserts the same values twice.
			adpTmp.InsertQuery(.IDUtente, .CodErogante, .CodDipendente, .Pagina, .Modello, .Quadro, .Livello1, .Livello2, .Livello3, _
												 .TipoOrdinamento, .Ordinamento, .TMP001, .TMP002, .TMP003, .TMP004, _
												 .TMP005, .TMP006, .TMP007, .TMP008, .TMP009, .TMP010, .TMP011, .TMP012, .TMP013, .TMP014, .TMP015, .TMP016, .TMP017, .TMP018, .TMP019, .TMP020, _
												 .TMP021, .TMP022, .TMP023, .TMP024, .TMP025, .TMP026, .TMP027, .TMP028, .TMP029, .TMP030, .TMP031, .TMP032, .TMP033, .TMP034, .TMP035, .TMP036, .TMP037, .TMP038, .TMP039, .TMP040, _
												 .TMP041, .TMP042, .TMP043, .TMP044, .TMP045, .TMP046, .TMP047, .TMP048, .TMP049, .TMP050, .TMP051, .TMP052, .TMP053, .TMP054, .TMP055, .TMP056, .TMP057, .TMP058, .TMP059, .TMP060, _
													.TMP061, .TMP062, .TMP063, .TMP064, .TMP065, .TMP066, .TMP067, .TMP068, .TMP069, .TMP070, .TMP071, .TMP072, .TMP073, .TMP074, .TMP075, .TMP076, .TMP077, .TMP078, .TMP079, .TMP080, _
														.TMP081, .TMP082, .TMP083, .TMP084, .TMP085, .TMP086, .TMP087, .TMP088, .TMP089, .TMP090, .TMP091, .TMP092, .TMP093, .TMP094, .TMP095, .TMP096, .TMP097, .TMP098, .TMP099, .TMP100, _
																.TMP101, .TMP102, .TMP103, .TMP104, .TMP105, .TMP106, .TMP107, .TMP108, .TMP109, .TMP110, .TMP111, .TMP112, .TMP113, .TMP114, .TMP115, .TMP116, .TMP117, .TMP118, .TMP119, .TMP120, _
																	.TMP121, .TMP122, .TMP123, .TMP124, .TMP125, .TMP126, .TMP127, .TMP128, .TMP129, .TMP130, .TMP131, .TMP132, .TMP133, .TMP134, .TMP135, .TMP136, .TMP137, .TMP138, .TMP139, .TMP140, _
																		.TMP141, .TMP142, .TMP143, .TMP144, .TMP145, .TMP146, .TMP147, .TMP148, .TMP149, .TMP150, .TMP151, .TMP152, .TMP153, .TMP154, .TMP155, .TMP156, .TMP157, .TMP158, .TMP159, .TMP160, _
																		.TMP161, .TMP162, .TMP163, .TMP164, .TMP165, .TMP166, .TMP167, .TMP168, .TMP169, .TMP170, .TMP171, .TMP172, .TMP173, .TMP174, .TMP175, .TMP176, .TMP177, .TMP178, .TMP179, .TMP180, _
																		.TMP181, .TMP182, .TMP183, .TMP184, .TMP185, .TMP186, .TMP187, .TMP188, .TMP189, .TMP190, .TMP191, .TMP192, .TMP193, .TMP194, .TMP195, .TMP196, .TMP197, .TMP198, .TMP199, .TMP200, _
																		.Note,
																		.t01, .t02, .t03, .t04, .t05, .t06, .t07, .t08, .t09, .t10, .t11, .t12, .t13, .t14, .t15, .t16, .t17, .t18, .t19, .t20, _
																		.t21, .t22, .t23, .t24, .t25, .t26, .t27, .t28, .t29, .t30, _
																		.n01, .n02, .n03, .n04, .n05, .n06, .n07, .n08, .n09, .n10, .n11, .n12, .n13, .n14, .n15, _
																		.Logo)
		End With
	End Sub
	''' <summary>
	''' cancella i dati temporanei
	''' </summary>
	''' <param name="modello"></param>
	''' <remarks></remarks>
	Public Sub Delete(Optional ByVal modello As Integer = Nothing)
		Dim adpTmp As New W_TmpStampaTableAdapter
		adpTmp.Connection.ConnectionString = sc_SisCalc.GlobConnStringGen
		' For Integer, Nothing equals 0, so a modello of 0 or an omitted one takes the Else
		' branch: Delete(3) removes the user's rows for model 3, while Delete() removes all of the
		' user's rows.
		If modello <> Nothing Then
			adpTmp.DeleteQuery1(GlobU.IDUtente, modello)
		Else
			adpTmp.DeleteQuery(GlobU.IDUtente)
		End If
	End Sub

End Class
