''' <summary>
''' Stages print rows for the W_TmpStampa table and writes them to the database one at a time. The
''' constructor loads the table with GetData, which gives Addnew its columns. Addnew creates a
''' current row in drTempStampe, filling defaults and the key fields, and AddField sets single
''' columns on that row. UpdateDT then inserts the row through InsertQuery. Each record therefore
''' needs Addnew, then any AddField calls, then UpdateDT. Delete removes the current user's staged
''' rows, keyed by g_chiamata.p_IDUtente and optionally narrowed by model and page.
''' </summary>
Public Class clsStampeTemporanee

    ''' <summary>
    ''' Rows that Addnew adds stay in memory here; only UpdateDT's InsertQuery writes to the
    ''' database.
    ''' </summary>
    Private dtTmpStampe As AppGen2.W_TmpStampaDataTable

    ''' <summary>
    ''' Current row shared by AddField and UpdateDT. It is Nothing until the first Addnew, so
    ''' calling either of those earlier throws.
    ''' </summary>
    Private drTempStampe As AppGen2.W_TmpStampaRow

    Public Property dataTable() As DataTable
        Get
            Return dtTmpStampe
        End Get
        Set(value As DataTable)

        End Set
    End Property

    Public Property datarow() As DataRow
        Get
            Return drTempStampe
        End Get
        Set(value As DataRow)

        End Set
    End Property

    Sub New()

        Dim tAd As New AppGen2TableAdapters.W_TmpStampaTableAdapter
        tAd.Connection.ConnectionString = GlobConnStringGen

        ' Loads all rows without a filter; Addnew needs the table mainly for its column layout.
        dtTmpStampe = tAd.GetData()

    End Sub

    Sub Addnew(Optional ByVal Erogante As Long = 0, Optional ByVal Percipiente As Long = 0, Optional ByVal modello As Integer = 0, Optional ByVal Quadro As Integer = 0, Optional ByVal Pagina As Integer = 0)
        Try
            Dim i As Integer
            Dim tAd As New AppGen2TableAdapters.W_TmpStampaTableAdapter

            tAd.Connection.ConnectionString = GlobConnStringGen


            drTempStampe = dtTmpStampe.NewRow

            drTempStampe.BeginEdit()

            ' Fills columns by position so the typed getters used in UpdateDT find values instead
            ' of DBNull. Positions 0–6 and 212–258 get 0 and positions 7–211 get "", so column 7
            ' becomes "" and column 212 becomes 0. Any column after 258 keeps its default.
            For i = 0 To dtTmpStampe.Columns.Count - 1
                Select Case i
                    Case 0 To 6
                        drTempStampe(dtTmpStampe.Columns(i)) = 0
                    Case 7 To 211
                        drTempStampe(dtTmpStampe.Columns(i)) = ""
                    Case 212 To 258
                        drTempStampe(dtTmpStampe.Columns(i)) = 0
                End Select
            Next

            ' These key values are set after the loop so they override the zeros and empty strings
            ' written above.
            drTempStampe.IDUtente = g_chiamata.p_IDUtente
            drTempStampe.CodErogante = Erogante
            drTempStampe.CodDipendente = Percipiente
            drTempStampe.Modello = modello
            drTempStampe.Quadro = Quadro
            drTempStampe.Pagina = Pagina
            drTempStampe.EndEdit()

            ' Adds the row only to the in-memory table; the database is reached only through
            ' UpdateDT.
            With dtTmpStampe
                .Columns("IDUtente").AutoIncrement = True
                .Columns("IDUtente").AutoIncrementStep = 1
                .Rows.Add(drTempStampe)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public Sub AddField(ByVal nomeCampo As String, ByVal valore As Object)
        drTempStampe.BeginEdit()
        ' nomeCampo must name an existing column and valore must fit its type, or the DataRow
        ' assignment throws.
        drTempStampe(nomeCampo) = valore
        drTempStampe.EndEdit()
    End Sub

    Public Sub UpdateDT()
        Dim tAd As New AppGen2TableAdapters.W_TmpStampaTableAdapter

        tAd.Connection.ConnectionString = GlobConnStringGen

        ' Arguments follow the parameter order of InsertQuery, so a column added to the table must
        ' be added to both the query and this list in the same place.
        With drTempStampe
            tAd.InsertQuery(.IDUtente, .CodErogante, .CodDipendente, .Pagina, .Modello, .Quadro, .Livello1, .Livello2, .Livello3, .TipoOrdinamento, .Ordinamento, .TMP001, .TMP002, .TMP003, .TMP004, .TMP005, .TMP006, .TMP007, .TMP008, .TMP009, .TMP010, .TMP011, .TMP012, .TMP013, .TMP014, .TMP015, .TMP016, .TMP017, .TMP018, .TMP019, .TMP020, .TMP021, .TMP022, .TMP023, .TMP024, .TMP025, .TMP026, .TMP027, .TMP028, .TMP029, .TMP030, .TMP031, .TMP032, .TMP033, .TMP034, .TMP035, .TMP036, .TMP037, .TMP038, .TMP039, .TMP040, .TMP041, .TMP042, .TMP043, .TMP044, .TMP045, .TMP046, .TMP047, .TMP048, .TMP049, .TMP050, .TMP051, .TMP052, .TMP053, .TMP054, .TMP055, .TMP056, .TMP057, .TMP058, .TMP059, .TMP060, .TMP061, .TMP062, .TMP063, .TMP064, .TMP065, .TMP066, .TMP067, .TMP068, .TMP069, .TMP070, .TMP071, .TMP072, .TMP073, .TMP074, .TMP075, .TMP076, .TMP077, .TMP078, .TMP079, .TMP080, .TMP081, .TMP082, .TMP083, .TMP084, .TMP085, .TMP086, .TMP087, .TMP088, .TMP089, .TMP090, .TMP091, .TMP092, .TMP093, .TMP094, .TMP095, .TMP096, .TMP097, .TMP098, .TMP099, .TMP100, .TMP101, .TMP102, .TMP103, .TMP104, .TMP105, .TMP106, .TMP107, .TMP108, .TMP109, .TMP110, .TMP111, .TMP112, .TMP113, .TMP114, .TMP115, .TMP116, .TMP117, .TMP118, .TMP119, .TMP120, .TMP121, .TMP122, .TMP123, .TMP124, .TMP125, .TMP126, .TMP127, .TMP128, .TMP129, .TMP130, .TMP131, .TMP132, .TMP133, .TMP134, .TMP135, .TMP136, .TMP137, .TMP138, .TMP139, .TMP140, .TMP141, .TMP142, .TMP143, .TMP144, .TMP145, .TMP146, .TMP147, .TMP148, .TMP149, .TMP150, .TMP151, .TMP152, .TMP153, .TMP154, .TMP155, .TMP156, .TMP157, .TMP158, .TMP159, .TMP160, .TMP161, .TMP162, .TMP163, .TMP164, .TMP165, .TMP166, .TMP167, .TMP168, .TMP169, .TMP170, .TMP171, .TMP172, .TMP173, .TMP174, .TMP175, .TMP176, .TMP177, .TMP178, .TMP179, .TMP180, .TMP181, .TMP182, .TMP183, .TMP184, .TMP185, .TMP186, .TMP187, .TMP188, .TMP189, .TMP190, .TMP191, .TMP192, .TMP193, .TMP194, .TMP195, .TMP196, .TMP197, .TMP198, .TMP199, .TMP200, .Note, .t01, .t02, .t03, .t04, .t05, .t06, .t07, .t08, .t09, .t10, .t11, .t12, .t13, .t14, .t15, .t16, .t17, .t18, .t19, .t20, .t21, .t22, .t23, .t24, .t25, .t26, .t27, .t28, .t29, .t30, .n01, .n02, .n03, .n04, .n05, .n06, .n07, .n08, .n09, .n10, .n11, .n12, .n13, .n14, .n15, .Logo)
        End With
    End Sub

    Public Sub Delete(Optional ByVal modello As Integer = 0, Optional ByVal pagina As Integer = 0)
        Dim tAd As New AppGen2TableAdapters.W_TmpStampaTableAdapter

        Try
            tAd.Connection.ConnectionString = GlobConnStringGen

            ' pagina is used only when modello is nonzero. Delete(0, 3) therefore removes all of
            ' the user's rows, whatever the page.
            If modello <> 0 Then
                If pagina <> 0 Then
                    tAd.DeleteQuery2(g_chiamata.p_IDUtente, modello, pagina)
                Else
                    tAd.DeleteQuery1(g_chiamata.p_IDUtente, modello)
                End If
            Else
                tAd.DeleteQuery(g_chiamata.p_IDUtente)
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
