Imports RenvoLin.UtilDatabase
Imports APWUtility.Utilità

''' <summary>
''' Loads the Z_TabFiliali rows for one CodErogante into the public list L_TabFiliali, one
''' T_TabFiliali value per row in Codice order. CaricaDati opens its own connection from the
''' connection string it is given. It clears the list before querying, so each call replaces the
''' earlier contents. Nullable columns are passed through Nz, so readers of the list see empty
''' strings, False or 0 instead of DBNull. Errors are rethrown to the caller after the reader and
''' connection are released.
''' </summary>
Public Class cls_TabFiliali
    ''' <summary>
    ''' Each field is filled from the column with the same name in CaricaDati. Only CodErogante,
    ''' Codice, Dmqi, EscludiDaMediaOcc and CausSantoPatrono are not strings.
    ''' </summary>
    Public Structure T_TabFiliali
        Public CodErogante As Integer
        Public Codice As Integer
        Public Rags As String
        Public Indi As String
        Public Coap As String
        Public Comu As String
        Public Prov As String
        Public Main As String
        Public Sein As String
        Public Tiat As String
        Public Csap As String
        Public Fila As String
        Public Dmqi As Boolean
        Public Cois As String
        Public Csc1 As String
        Public Coau As String
        Public CCin As String
        Public Sias As String
        Public Mail As String
        Public Vota As String
        Public Gein As String
        Public Maen As String
        Public Caim As String
        Public Csen As String
        Public Inpd As String
        Public Cofr As String
        Public Cclr As String
        Public Colr As String
        Public Nolr As String
        Public Selr As String
        Public Dnlr As String
        Public Cnlr As String
        Public Pnlr As String
        Public Inlr As String
        Public Crlr As String
        Public Cplr As String
        Public Prlr As String
        Public Telr As String
        Public IndiUL As String
        Public CoapUL As String
        Public ComuUL As String
        Public ProvUL As String
        Public CComUL As String
        Public nTelUL As String
        Public nFaxUL As String
        Public emaiUL As String
        Public boll As String
        Public s40 As String
        Public s48 As String
        Public s49 As String
        Public s50 As String
        Public Vadf As String
        Public Cods As String
        Public Chac As String
        Public Chpe As String
        Public s58 As String
        Public s59 As String
        Public s60 As String
        Public s61 As String
        Public s62 As String
        Public s63 As String
        Public s64 As String
        Public s65 As String
        Public EscludiDaMediaOcc As Integer
        Public SantoPatrono As String
        Public CausSantoPatrono As Integer

    End Structure
    ''' <summary>
    ''' Filled only by CaricaDati, and being public it can be read or changed by callers between
    ''' loads.
    ''' </summary>
    Public L_TabFiliali As New List(Of T_TabFiliali)
    Public Sub New()

    End Sub
    Public Sub CaricaDati(ByVal CodErogante As Integer, ByVal connectionString As String)
        Dim T_TF As T_TabFiliali

        Dim rs As SqlClient.SqlDataReader = Nothing
        ' The connection is created here and disposed in Finally, so it lives only for this call.
        Dim cn As New SqlClient.SqlConnection(connectionString)
        Try
            Dim stSQL As String
            stSQL = "SELECT * FROM Z_TabFiliali" & _
              " WHERE CodErogante = " & CodErogante & _
              " ORDER BY Codice"
            ' The list is cleared before the query runs, so a failure leaves it empty, or holding
            ' only the rows added before the failure.
            L_TabFiliali.Clear()
            EseguiSQLRS(stSQL, rs, cn)
            ' Every field is assigned on each pass, so no value carries over from the previous
            ' row.
            Do While rs.Read
                ' CodErogante and Codice are read without Nz, so a DBNull in either makes the
                ' conversion to Integer fail, and that exception leaves through the Throw below.
                T_TF.CodErogante = rs.Item("CodErogante")
                T_TF.Codice = rs.Item("Codice")
                T_TF.Rags = Nz(rs.Item("Rags"), "", True)
                T_TF.Indi = Nz(rs.Item("Indi"), "", True)
                T_TF.Coap = Nz(rs.Item("Coap"), "", True)
                T_TF.Comu = Nz(rs.Item("Comu"), "", True)
                T_TF.Prov = Nz(rs.Item("Prov"), "", True)
                T_TF.Main = Nz(rs.Item("Main"), "", True)
                T_TF.Sein = Nz(rs.Item("Sein"), "", True)
                T_TF.Tiat = Nz(rs.Item("Tiat"), "", True)
                T_TF.Csap = Nz(rs.Item("Csap"), "", True)
                T_TF.Fila = Nz(rs.Item("Fila"), "", True)
                ' Dmqi becomes False when the column is null. EscludiDaMediaOcc and
                ' CausSantoPatrono below fall back to 0 in the same way.
                T_TF.Dmqi = Nz(rs.Item("Dmqi"), False, True)
                T_TF.Cois = Nz(rs.Item("Cois"), "", True)
                T_TF.Csc1 = Nz(rs.Item("Csc1"), "", True)
                T_TF.Coau = Nz(rs.Item("Coau"), "", True)
                T_TF.CCin = Nz(rs.Item("CCin"), "", True)
                T_TF.Sias = Nz(rs.Item("Sias"), "", True)
                T_TF.Mail = Nz(rs.Item("Mail"), "", True)
                T_TF.Vota = Nz(rs.Item("Vota"), "", True)
                T_TF.Gein = Nz(rs.Item("Gein"), "", True)
                T_TF.Maen = Nz(rs.Item("Maen"), "", True)
                T_TF.Caim = Nz(rs.Item("Caim"), "", True)
                T_TF.Csen = Nz(rs.Item("Csen"), "", True)
                T_TF.Inpd = Nz(rs.Item("Inpd"), "", True)
                T_TF.Cofr = Nz(rs.Item("Cofr"), "", True)
                T_TF.Cclr = Nz(rs.Item("Cclr"), "", True)
                T_TF.Colr = Nz(rs.Item("Colr"), "", True)
                T_TF.Nolr = Nz(rs.Item("Nolr"), "", True)
                T_TF.Selr = Nz(rs.Item("Selr"), "", True)
                T_TF.Dnlr = Nz(rs.Item("Dnlr"), "", True)
                T_TF.Cnlr = Nz(rs.Item("Cnlr"), "", True)
                T_TF.Pnlr = Nz(rs.Item("Pnlr"), "", True)
                T_TF.Inlr = Nz(rs.Item("Inlr"), "", True)
                T_TF.Crlr = Nz(rs.Item("Crlr"), "", True)
                T_TF.Cplr = Nz(rs.Item("Cplr"), "", True)
                T_TF.Prlr = Nz(rs.Item("Prlr"), "", True)
                T_TF.Telr = Nz(rs.Item("Telr"), "", True)
                T_TF.IndiUL = Nz(rs.Item("IndiUL"), "", True)
                T_TF.CoapUL = Nz(rs.Item("CoapUL"), "", True)
                T_TF.ComuUL = Nz(rs.Item("ComuUL"), "", True)
                T_TF.ProvUL = Nz(rs.Item("ProvUL"), "", True)
                T_TF.CComUL = Nz(rs.Item("CComUL"), "", True)
                T_TF.nTelUL = Nz(rs.Item("nTelUL"), "", True)
                T_TF.nFaxUL = Nz(rs.Item("nFaxUL"), "", True)
                T_TF.emaiUL = Nz(rs.Item("emaiUL"), "", True)
                T_TF.boll = Nz(rs.Item("boll"), "", True)
                T_TF.s40 = Nz(rs.Item("s40"), "", True)
                T_TF.s48 = Nz(rs.Item("s48"), "", True)
                T_TF.s49 = Nz(rs.Item("s49"), "", True)
                T_TF.s50 = Nz(rs.Item("s50"), "", True)
                T_TF.Vadf = Nz(rs.Item("Vadf"), "", True)
                T_TF.Cods = Nz(rs.Item("Cods"), "", True)
                T_TF.Chac = Nz(rs.Item("Chac"), "", True)
                T_TF.Chpe = Nz(rs.Item("Chpe"), "", True)
                T_TF.s58 = Nz(rs.Item("s58"), "", True)
                T_TF.s59 = Nz(rs.Item("s59"), "", True)
                T_TF.s60 = Nz(rs.Item("s60"), "", True)
                T_TF.s61 = Nz(rs.Item("s61"), "", True)
                T_TF.s62 = Nz(rs.Item("s62"), "", True)
                T_TF.s63 = Nz(rs.Item("s63"), "", True)
                T_TF.s64 = Nz(rs.Item("s64"), "", True)
                T_TF.s65 = Nz(rs.Item("s65"), "", True)
                T_TF.EscludiDaMediaOcc = Nz(rs.Item("EscludiDaMediaOcc"), 0, True)
                T_TF.SantoPatrono = Nz(rs.Item("SantoPatrono"), "", True)
                T_TF.CausSantoPatrono = Nz(rs.Item("CausSantoPatrono"), 0, True)
                ' T_TabFiliali is a structure, so Add stores a copy of T_TF, and reusing the
                ' variable for the next row does not change entries already in the list.
                L_TabFiliali.Add(T_TF)

            Loop

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its original stack trace,
            ' and the Finally block still runs first.
            Throw
        Finally
            ' The reader is closed only if EseguiSQLRS assigned it, while the connection is
            ' disposed in every case, including the rethrow path.
            If rs IsNot Nothing Then rs.Close()
            cn.Dispose()
        End Try

    End Sub
End Class
