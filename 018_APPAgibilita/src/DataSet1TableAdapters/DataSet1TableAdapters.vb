' The seven table adapters of DataSet1, written as plain code because they were not in the project:
' each reads its table with the query its name and parameters tell. The caller sets the connection
' string (Connection.ConnectionString) before it reads.
Imports System.Data.SqlClient

Namespace DataSet1TableAdapters

    ''' <summary>Connection and fill shared by the adapters below.</summary>
    Public MustInherit Class AdapterLettura
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Each adapter instance owns one connection, and all of its queries use it.
        ''' </summary>
        Private _connection As SqlConnection

        ''' <summary>
        ''' The getter creates an empty SqlConnection on first access, so a caller can write
        ''' ta.Connection.ConnectionString = ... straight away without assigning a connection first.
        ''' </summary>
        Friend Property Connection() As SqlConnection
            Get
                If _connection Is Nothing Then _connection = New SqlConnection()
                Return _connection
            End Get
            Set(ByVal value As SqlConnection)
                _connection = value
            End Set
        End Property

        ''' <summary>
        ''' SqlDataAdapter.Fill opens the connection if it is closed and closes it again afterwards,
        ''' and returns the number of rows added. With no parameters, parametri is an empty array
        ''' and AddRange adds nothing.
        ''' </summary>
        Protected Function Riempi(ByVal dataTable As DataTable, ByVal sql As String, ByVal ParamArray parametri() As SqlParameter) As Integer
            Dim cmd As New SqlCommand(sql, Me.Connection)
            cmd.Parameters.AddRange(parametri)
            Using da As New SqlDataAdapter(cmd)
                Return da.Fill(dataTable)
            End Using
        End Function

        ''' <summary>
        ''' The New constraint lets each call build a fresh typed table, so the result never holds
        ''' rows from an earlier read. A query that matches nothing returns an empty table, never
        ''' Nothing.
        ''' </summary>
        Protected Function Leggi(Of T As {DataTable, New})(ByVal sql As String, ByVal ParamArray parametri() As SqlParameter) As T
            Dim dataTable As New T
            Riempi(dataTable, sql, parametri)
            Return dataTable
        End Function
    End Class

    Public Class A_UtentiTableAdapter
        Inherits AdapterLettura

        Public Function GetDataByIDUtente(ByVal IDUtente As Integer) As DataSet1.A_UtentiDataTable
            Return Leggi(Of DataSet1.A_UtentiDataTable)("SELECT IdUtente, UserName, Password, Descrizione, Livello, DataPWD, Inibito, DBLavoro, ErogAbilitati, PercAbilitati FROM A_Utenti WHERE IdUtente = @IDUtente",
                                                      New SqlParameter("@IDUtente", IDUtente))
        End Function
    End Class

    ''' <summary>
    ''' The INPS branches of the employer: Descr is the branch's Main followed by " - " and its
    ''' five-digit code, the eight characters that frmMain drops to get the Matricola back.
    ''' </summary>
    Public Class FilialiTableAdapter
        Inherits AdapterLettura

        ''' <summary>
        ''' Only FillByCodErogante uses this flag. When it is False, the caller's table keeps its
        ''' earlier rows when the fill starts.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean = True

        Public Function FillByCodErogante(ByVal dataTable As DataSet1.FilialiDataTable, ByVal CodErogante As Integer) As Integer
            If Me.ClearBeforeFill Then dataTable.Clear()
            ' Descr example: Main "ROMA" with Codice 123 gives '0000' + '123' = '0000123',
            ' RIGHT(..., 5) = '00123', so Descr is "ROMA - 00123". A NULL Main gives " - 00123".
            Return Riempi(dataTable, "SELECT Main, ISNULL(Main, '') + ' - ' + RIGHT('0000' + CAST(Codice AS nvarchar(5)), 5) AS Descr FROM Z_TabFiliali WHERE CodErogante = @CodErogante ORDER BY Codice",
                          New SqlParameter("@CodErogante", CodErogante))
        End Function
    End Class

    Public Class G_AnaErogTableAdapter
        Inherits AdapterLettura

        Public Function GetDataByCodErog(ByVal CodErogante As Integer) As DataSet1.G_AnaErogDataTable
            Return Leggi(Of DataSet1.G_AnaErogDataTable)("SELECT PiCf, Rags FROM G_AnaErog WHERE CodErogante = @CodErogante",
                                                       New SqlParameter("@CodErogante", CodErogante))
        End Function
    End Class

    Public Class P_TabCollocTestaTableAdapter
        Inherits AdapterLettura

        Public Function GetDataByErogProd(ByVal CodErogante As Integer, ByVal CodProduzione As Integer) As DataSet1.P_TabCollocTestaDataTable
            Return Leggi(Of DataSet1.P_TabCollocTestaDataTable)("SELECT Produzione, INPS FROM P_TabCollocTesta WHERE CodErogante = @CodErogante AND CodProduzione = @CodProduzione",
                                                              New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodProduzione", CodProduzione))
        End Function
    End Class

    ''' <summary>The work periods of a production that the user placed workers in.</summary>
    Public Class PeriodiTableAdapter
        Inherits AdapterLettura

        ''' <summary>
        ''' Both period queries share this filter, so they always read the same placements. The user
        ''' is matched on the Utente column.
        ''' </summary>
        Private Const Dove As String = " FROM P_TabCollocamento WHERE CodErogante = @CodErogante AND CodProduzione = @CodProduzione AND Utente = @IDUtente"

        ''' <summary>The periods of every placement, in date order.</summary>
        Public Function GetDataByErogProdUtente(ByVal CodErogante As Integer, ByVal CodProduzione As Integer, ByVal IDUtente As Integer) As DataSet1.PeriodiDataTable
            ' Each placement gives one row, so a period shared by several workers appears once for
            ' each of them.
            Return Leggi(Of DataSet1.PeriodiDataTable)("SELECT Inizio, Fine" & Dove & " ORDER BY Inizio, Fine",
                                                     Parametri(CodErogante, CodProduzione, IDUtente))
        End Function

        ''' <summary>Each distinct period once, in date order.</summary>
        Public Function GetDataGroupBy(ByVal CodErogante As Integer, ByVal CodProduzione As Integer, ByVal IDUtente As Integer) As DataSet1.PeriodiDataTable
            ' GROUP BY folds repeated periods together: three workers in period A and one in
            ' period B give two rows, A then B.
            Return Leggi(Of DataSet1.PeriodiDataTable)("SELECT Inizio, Fine" & Dove & " GROUP BY Inizio, Fine ORDER BY Inizio, Fine",
                                                     Parametri(CodErogante, CodProduzione, IDUtente))
        End Function

        ''' <summary>
        ''' A new array of new parameters is built on every call, because an SqlParameter already in
        ''' one command's collection cannot be added to another.
        ''' </summary>
        Private Shared Function Parametri(ByVal CodErogante As Integer, ByVal CodProduzione As Integer, ByVal IDUtente As Integer) As SqlParameter()
            Return {New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodProduzione", CodProduzione), New SqlParameter("@IDUtente", IDUtente)}
        End Function
    End Class

    Public Class P_TabCollocamentoTableAdapter
        Inherits AdapterLettura

        Private Const Seleziona As String = "SELECT Importo, CodCat, CodDipendente FROM P_TabCollocamento WHERE CodErogante = @CodErogante AND Utente = @IDUtente AND CodProduzione = @CodProduzione"

        ''' <summary>
        ''' The arguments run erogante, user, production, unlike PeriodiTableAdapter's erogante,
        ''' production, user. The parameters bind by name, so only the caller's argument order
        ''' matters.
        ''' </summary>
        Public Function GetDataByErogProdUtente(ByVal CodErogante As Integer, ByVal IDUtente As Integer, ByVal CodProduzione As Integer) As DataSet1.P_TabCollocamentoDataTable
            ' The rows are sorted by Matr even though Matr is not among the returned columns.
            Return Leggi(Of DataSet1.P_TabCollocamentoDataTable)(Seleziona & " ORDER BY Matr",
                                                               New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@IDUtente", IDUtente), New SqlParameter("@CodProduzione", CodProduzione))
        End Function

        ''' <summary>
        ''' Inizio and Fine must match exactly, time part included. A period row from GetDataGroupBy
        ''' passed back here returns the workers placed in that period.
        ''' </summary>
        Public Function GetDataByErogProdUtentePeriodo(ByVal CodErogante As Integer, ByVal IDUtente As Integer, ByVal CodProduzione As Integer, ByVal Inizio As Date, ByVal Fine As Date) As DataSet1.P_TabCollocamentoDataTable
            Return Leggi(Of DataSet1.P_TabCollocamentoDataTable)(Seleziona & " AND Inizio = @Inizio AND Fine = @Fine ORDER BY Matr",
                                                               New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@IDUtente", IDUtente), New SqlParameter("@CodProduzione", CodProduzione),
                                                               New SqlParameter("@Inizio", Inizio), New SqlParameter("@Fine", Fine))
        End Function
    End Class

    Public Class Z_AnaDPTableAdapter
        Inherits AdapterLettura

        Public Function GetDataByCodErogPerc(ByVal CodErogante As Integer, ByVal CodDipendente As Integer) As DataSet1.Z_AnaDPDataTable
            Return Leggi(Of DataSet1.Z_AnaDPDataTable)("SELECT Cogd, Nomd, Cofi FROM Z_AnaDP WHERE CodErogante = @CodErogante AND CodDipendente = @CodDipendente",
                                                     New SqlParameter("@CodErogante", CodErogante), New SqlParameter("@CodDipendente", CodDipendente))
        End Function
    End Class

End Namespace
