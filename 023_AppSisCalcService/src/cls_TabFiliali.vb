''' <summary>
''' Loads the rows of table Z_TabFiliali for one CodErogante into the public list L_TabFiliali, one
''' T_TabFiliali structure per row. CaricaDati builds the query, clears the list, runs the query
''' through EseguiSQLRS on a command from GlobEro, and copies each column onto the structure field
''' of the same name before appending it. The list is the shared state: callers read it after
''' CaricaDati returns, and each call replaces what the previous call loaded. Failures are not
''' thrown to the caller but recorded as text in ListaErrori.
''' </summary>
Public Class cls_TabFiliali

    ''' <summary>
    ''' One row of Z_TabFiliali, with each field named after the column it is read from;
    ''' CodErogante, Codice, EscludiDaMediaOcc and CausSantoPatrono are Integer, Dmqi is Boolean,
    ''' and every other field is String.
    ''' </summary>
    Structure T_TabFiliali
        Dim CodErogante As Integer
        Dim Codice As Integer
        Dim Rags As String
        Dim Indi As String
        Dim Coap As String
        Dim Comu As String
        Dim Prov As String
        Dim Main As String
        Dim Sein As String
        Dim Tiat As String
        Dim Csap As String
        Dim Fila As String
        Dim Dmqi As Boolean
        Dim Cois As String
        Dim Csc1 As String
        Dim Coau As String
        Dim CCin As String
        Dim Sias As String
        Dim Mail As String
        Dim Vota As String
        Dim Gein As String
        Dim Maen As String
        Dim Caim As String
        Dim Csen As String
        Dim Inpd As String
        Dim Cofr As String
        Dim Cclr As String
        Dim Colr As String
        Dim Nolr As String
        Dim Selr As String
        Dim Dnlr As String
        Dim Cnlr As String
        Dim Pnlr As String
        Dim Inlr As String
        Dim Crlr As String
        Dim Cplr As String
        Dim Prlr As String
        Dim Telr As String
        Dim IndiUL As String
        Dim CoapUL As String
        Dim ComuUL As String
        Dim ProvUL As String
        Dim CComUL As String
        Dim nTelUL As String
        Dim nFaxUL As String
        Dim emaiUL As String
        Dim boll As String
        Dim s40 As String
        Dim s48 As String
        Dim s49 As String
        Dim s50 As String
        Dim Vadf As String
        Dim Cods As String
        Dim Chac As String
        Dim Chpe As String
        Dim s58 As String
        Dim s59 As String
        Dim s60 As String
        Dim s61 As String
        Dim s62 As String
        Dim s63 As String
        Dim s64 As String
        Dim s65 As String
        Dim EscludiDaMediaOcc As Integer
        Dim SantoPatrono As String
        Dim CausSantoPatrono As Integer

    End Structure


    ''' <summary>
    ''' Holds the rows from the latest CaricaDati call in Codice order; the same list object is
    ''' reused, so a caller keeping a reference sees its contents replaced on the next load.
    ''' </summary>
    Public L_TabFiliali As List(Of T_TabFiliali) =
        New List(Of T_TabFiliali)

    ''' <summary>
    ''' Fills L_TabFiliali with the rows whose CodErogante equals the argument; an empty result
    ''' leaves the list empty, and an exception leaves only the rows added before it.
    ''' </summary>
    Public Sub CaricaDati(ByVal CodErogante As Integer)
        Dim aFil As T_TabFiliali
        Dim rsFil As SqlClient.SqlDataReader = Nothing
        Dim strSQL As String

        Try
            ' The integer argument is concatenated as its decimal text, so the WHERE clause
            ' compares against a plain number; ORDER BY Codice fixes the order of entries in the
            ' list.
            strSQL = "SELECT * FROM Z_TabFiliali " & _
                "WHERE CodErogante = " & CodErogante & _
                " ORDER BY Codice"

            ' Cleared before the query runs, so even if EseguiSQLRS fails the list no longer holds
            ' rows from an earlier call.
            L_TabFiliali.Clear()
            ' rsFil is expected to be set by this call; if it is still Nothing afterward,
            ' rsFil.Read throws and the Catch records the message.
            EseguiSQLRS(strSQL, rsFil, GlobEro.CreateCommand)
            While rsFil.Read()
                ' CodErogante and Codice are read without Nz, so a NULL in either column fails the
                ' conversion to Integer and ends the load at that row.
                aFil.CodErogante = rsFil("CodErogante")
                aFil.Codice = rsFil("Codice")
                ' Every other column passes through APWUtility.Nz with a default matching its
                ' field type: empty string for text, False for Dmqi, 0 for the Integer fields.
                aFil.Rags = APWUtility.Nz(rsFil("Rags"), "", True)
                aFil.Indi = APWUtility.Nz(rsFil("Indi"), "", True)
                aFil.Coap = APWUtility.Nz(rsFil("Coap"), "", True)
                aFil.Comu = APWUtility.Nz(rsFil("Comu"), "", True)
                aFil.Prov = APWUtility.Nz(rsFil("Prov"), "", True)
                aFil.Main = APWUtility.Nz(rsFil("Main"), "", True)
                aFil.Sein = APWUtility.Nz(rsFil("Sein"), "", True)
                aFil.Tiat = APWUtility.Nz(rsFil("Tiat"), "", True)
                aFil.Csap = APWUtility.Nz(rsFil("Csap"), "", True)
                aFil.Fila = APWUtility.Nz(rsFil("Fila"), "", True)
                aFil.Dmqi = APWUtility.Nz(rsFil("Dmqi"), False, True)
                aFil.Cois = APWUtility.Nz(rsFil("Cois"), "", True)
                aFil.Csc1 = APWUtility.Nz(rsFil("Csc1"), "", True)
                aFil.Coau = APWUtility.Nz(rsFil("Coau"), "", True)
                aFil.CCin = APWUtility.Nz(rsFil("CCin"), "", True)
                aFil.Sias = APWUtility.Nz(rsFil("Sias"), "", True)
                aFil.Mail = APWUtility.Nz(rsFil("Mail"), "", True)
                aFil.Vota = APWUtility.Nz(rsFil("Vota"), "", True)
                aFil.Gein = APWUtility.Nz(rsFil("Gein"), "", True)
                aFil.Maen = APWUtility.Nz(rsFil("Maen"), "", True)
                aFil.Caim = APWUtility.Nz(rsFil("Caim"), "", True)
                aFil.Csen = APWUtility.Nz(rsFil("Csen"), "", True)
                aFil.Inpd = APWUtility.Nz(rsFil("Inpd"), "", True)
                aFil.Cofr = APWUtility.Nz(rsFil("Cofr"), "", True)
                aFil.Cclr = APWUtility.Nz(rsFil("Cclr"), "", True)
                aFil.Colr = APWUtility.Nz(rsFil("Colr"), "", True)
                aFil.Nolr = APWUtility.Nz(rsFil("Nolr"), "", True)
                aFil.Selr = APWUtility.Nz(rsFil("Selr"), "", True)
                aFil.Dnlr = APWUtility.Nz(rsFil("Dnlr"), "", True)
                aFil.Cnlr = APWUtility.Nz(rsFil("Cnlr"), "", True)
                aFil.Pnlr = APWUtility.Nz(rsFil("Pnlr"), "", True)
                aFil.Inlr = APWUtility.Nz(rsFil("Inlr"), "", True)
                aFil.Crlr = APWUtility.Nz(rsFil("Crlr"), "", True)
                aFil.Cplr = APWUtility.Nz(rsFil("Cplr"), "", True)
                aFil.Prlr = APWUtility.Nz(rsFil("Prlr"), "", True)
                aFil.Telr = APWUtility.Nz(rsFil("Telr"), "", True)
                aFil.IndiUL = APWUtility.Nz(rsFil("IndiUL"), "", True)
                aFil.CoapUL = APWUtility.Nz(rsFil("CoapUL"), "", True)
                aFil.ComuUL = APWUtility.Nz(rsFil("ComuUL"), "", True)
                aFil.ProvUL = APWUtility.Nz(rsFil("ProvUL"), "", True)
                aFil.CComUL = APWUtility.Nz(rsFil("CComUL"), "", True)
                aFil.nTelUL = APWUtility.Nz(rsFil("nTelUL"), "", True)
                aFil.nFaxUL = APWUtility.Nz(rsFil("nFaxUL"), "", True)
                aFil.emaiUL = APWUtility.Nz(rsFil("emaiUL"), "", True)
                aFil.boll = APWUtility.Nz(rsFil("boll"), "", True)
                aFil.s40 = APWUtility.Nz(rsFil("s40"), "", True)
                aFil.s48 = APWUtility.Nz(rsFil("s48"), "", True)
                aFil.s49 = APWUtility.Nz(rsFil("s49"), "", True)
                aFil.s50 = APWUtility.Nz(rsFil("s50"), "", True)
                aFil.Vadf = APWUtility.Nz(rsFil("Vadf"), "", True)
                aFil.Cods = APWUtility.Nz(rsFil("Cods"), "", True)
                aFil.Chac = APWUtility.Nz(rsFil("Chac"), "", True)
                aFil.Chpe = APWUtility.Nz(rsFil("Chpe"), "", True)
                aFil.s58 = APWUtility.Nz(rsFil("s58"), "", True)
                aFil.s59 = APWUtility.Nz(rsFil("s59"), "", True)
                aFil.s60 = APWUtility.Nz(rsFil("s60"), "", True)
                aFil.s61 = APWUtility.Nz(rsFil("s61"), "", True)
                aFil.s62 = APWUtility.Nz(rsFil("s62"), "", True)
                aFil.s63 = APWUtility.Nz(rsFil("s63"), "", True)
                aFil.s64 = APWUtility.Nz(rsFil("s64"), "", True)
                aFil.s65 = APWUtility.Nz(rsFil("s65"), "", True)
                aFil.EscludiDaMediaOcc = APWUtility.Nz(rsFil("EscludiDaMediaOcc"), 0, True)
                aFil.SantoPatrono = APWUtility.Nz(rsFil("SantoPatrono"), "", True)
                aFil.CausSantoPatrono = APWUtility.Nz(rsFil("CausSantoPatrono"), 0, True)
                ' aFil is a Structure, so Add stores a copy; reusing the same variable for the
                ' next row carries nothing over because every field is reassigned before each Add.
                L_TabFiliali.Add(aFil)
            End While
        Catch ex As Exception
            ' The message is tagged with method and class so entries in the shared ListaErrori can
            ' be traced; the exception is not rethrown, so callers must check ListaErrori to
            ' notice a partial load.
            ListaErrori.Add(ex.Message & " in CaricaDati of cls_TabFiliali")
        Finally
            ' Runs on success and failure alike; the Nothing check covers the case where no reader
            ' was ever obtained.
            If rsFil IsNot Nothing Then rsFil.Close()
        End Try
    End Sub


End Class
