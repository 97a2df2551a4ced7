Imports System.Data.SqlClient
Imports RenvoLin
Imports TestSupport
Imports Xunit

' RenvoLin through the SQL Server stand-in: the catalogs are made from db/APWGEN and db/APWCORRENTE.
' Each test writes its own employer codes, so the tests share one stand-in.
Public Class RenvoLinTests

    ''' <summary>
    ''' Read per instance: xUnit builds a new instance for each test, so every test gets the same
    ''' two shared catalogs and stays apart from the others only through its employer codes.
    ''' </summary>
    Private ReadOnly csGen As String = SqlStandIn.Shared.ConnectionString("APWGEN")
    Private ReadOnly csLav As String = SqlStandIn.Shared.ConnectionString("APWCORRENTE")

    ''' <summary>
    ''' Opens a fresh connection for each call and runs the text as one command, ignoring the row
    ''' count; the Using blocks close both objects even when the SQL throws, so a failing insert
    ''' fails the test with the SQL error.
    ''' </summary>
    Private Shared Sub Esegui(ByVal cs As String, ByVal sql As String)
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query yields no row; callers
    ''' convert the Object themselves.
    ''' </summary>
    Private Shared Function Leggi(ByVal cs As String, ByVal sql As String) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub TbConf_GetValore_LeggeIlValoreMemorizzato()
        Esegui(csGen, "INSERT INTO A_TBConf (Chiave, Valore, IDUtente) VALUES ('ArchPath', '/srv/archivio', 0)")

        Assert.Equal("/srv/archivio", New clsTbConf(csGen).GetValore("ArchPath"))
    End Sub

    <Fact>
    Public Sub TbConf_GetValore_ChiaveMancante_DaIlDefault()
        ' No row with this key is written here, so the third argument, "30", is what comes back.
        Assert.Equal("30", New clsTbConf(csGen).GetValore("ChiaveMancante", 0, "30"))
    End Sub

    <Fact>
    Public Sub G_AnaErogTableAdapter_LeggeLErogante_EAggiornaLaRiga()
        Esegui(csLav, "INSERT INTO G_AnaErog (CodErogante, Rags, Main) VALUES (11, 'ROSSI SRL', '1234567890')")
        Dim ta As New DataSet1TableAdapters.G_AnaErogTableAdapter
        ' Set before the first query, so both GetDataByErog and Update run against the test
        ' catalog.
        ta.Connection.ConnectionString = csLav

        Dim dt = ta.GetDataByErog(11)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ROSSI SRL", CStr(dt.Rows(0)("Rags")))

        dt.Rows(0)("Rags") = "BIANCHI SRL"
        ' Update returns the number of rows it wrote: 1 means only the edited row went back, and
        ' the new value is then checked through a separate connection.
        Assert.Equal(1, ta.Update(dt))
        Assert.Equal("BIANCHI SRL", CStr(Leggi(csLav, "SELECT Rags FROM G_AnaErog WHERE CodErogante = 11")))
    End Sub

    <Fact>
    Public Sub CaricaDPGen_CaricaICampiDelDipendente()
        Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd, Nomd, Cofi) VALUES (12, 7, 1, 'ROSSI', 'MARIO', 'RSSMRA80A01H501U')")
        Esegui(csLav, "INSERT INTO Z_CampiDP (CodErogante, IDDP, Deco, Tipo) VALUES (12, 2001, 'Note', 'C')")
        ' These two tables are filled without a column list, so the values must follow the tables'
        ' own column order: employer, employee, field code, value.
        Esegui(csLav, "INSERT INTO Z_TestiDP_Per VALUES (12, 7, 50, 'IMPIEGATO')")
        Esegui(csLav, "INSERT INTO Z_NumDP_Per VALUES (12, 7, 400, 12.5)")
        ' Upper bound 2001 gives indexes 0 to 2001: each slot is a field code, and 2001 is the
        ' highest this test needs.
        Dim GenDP(2001) As UtilDatabaseGen.T_GenDP

        Assert.True(UtilDatabaseGen.CaricaDPGen(csLav, 12, 0, GenDP, 7))

        ' Anagraphic columns, text fields, numeric fields and custom fields all land in the one
        ' array: Cofi at 10, text 50, number 400, the custom field's type at 2001.
        Assert.Equal("RSSMRA80A01H501U", CStr(GenDP(10).valore))
        Assert.Equal("IMPIEGATO", CStr(GenDP(50).valore))
        Assert.Equal(12.5D, CDec(GenDP(400).valore))
        Assert.Equal("C", GenDP(2001).Tipo)
    End Sub

    <Fact>
    Public Sub OrdinamentoElaborati_ScriveWOrdinamentiNellOrdineDellaVista()
        ' Report 7 of employer 13 sorts by the text field 50, ascending.
        Esegui(csLav, "INSERT INTO Z_TabOrdEla (CodErogante, Nuri, Liv1, Liv2, Liv3, Dett, Cres) VALUES (13, 7, 50, 0, 0, 'C', 'C')")
        ' Inserted as CARLO, ANNA, BRUNO so that the sorted order differs from both insertion
        ' order and employee code order.
        For Each d In {New With {.Cod = 1, .Val = "CARLO"}, New With {.Cod = 2, .Val = "ANNA"}, New With {.Cod = 3, .Val = "BRUNO"}}
            Esegui(csLav, "INSERT INTO Z_AnaDP (CodErogante, CodDipendente, Flst, Cogd) VALUES (13, " & d.Cod & ", 1, 'X')")
            Esegui(csLav, "INSERT INTO Z_TestiDP_Per VALUES (13, " & d.Cod & ", 50, '" & d.Val & "')")
        Next
        Dim Ordi As New UtilDatabaseGen.T_Struct_Ord
        ReDim Ordi.NDP(4) : ReDim Ordi.Cor(4) : ReDim Ordi.DDP(4)

        Dim elenco = UtilDatabaseGen.OrdinamentoElaborati(csLav, csGen, 5, 7, 13, 0, Ordi, "", True)

        ' Each employee code is written as five digits in the order of text field 50: ANNA (2),
        ' BRUNO (3), CARLO (1) gives 00002, 00003 and 00001 joined.
        Assert.Equal("000020000300001", elenco)
        ' One W_Ordinamenti row per employee is written under the user passed as third argument,
        ' with the sort text in Liv1.
        Assert.Equal(3, CInt(Leggi(csGen, "SELECT COUNT(*) FROM W_Ordinamenti WHERE IdUtente = 5")))
        Assert.Equal("ANNA", CStr(Leggi(csGen, "SELECT Liv1 FROM W_Ordinamenti WHERE IdUtente = 5 AND CodDipendente = 2")))
    End Sub

    <Fact>
    Public Sub Abilitazioni_RifiutaUnaChiaveMemorizzata()
        Esegui(csGen, "INSERT INTO A_Abilitazioni (IDProg, Chiave, Chiave1, Nominativo) VALUES (100, 'K100', 'C100', 'Ditta Prova')")
        Esegui(csGen, "INSERT INTO A_Abilitazioni (IDProg, Chiave, Chiave1, Nominativo) VALUES (109, 'K109', 'C109', 'Ditta Prova')")
        Dim nominativo As String = "", codice As String = "", crypt As String = ""

        Dim abil As New Abilitazioni(csGen)
        abil.CaricaAbilitazioni(nominativo, codice, crypt)

        Assert.Equal("DITTA PROVA", nominativo)
        ' With the two keys stored above, Get_ZalsaNix gives the empty string, the refusal the
        ' test name describes.
        Assert.Equal("", abil.Get_ZalsaNix())
    End Sub

    <Fact>
    Public Sub Categoria_Init_DaLeQualificheELeCategorieDellErogante()
        Esegui(csLav, "INSERT INTO Z_TabQualifiche (CodErogante, Codice, Descrizione) VALUES (14, '1', 'OPERAIO'), (14, '2', 'IMPIEGATO')")
        Esegui(csLav, "INSERT INTO Z_TabTrascodifica (CodErogante, IDli, Deli) VALUES (14, 'Q', 'QUADRO')")
        Dim cat As New clsCategoria

        cat.Init(csLav, 14)

        Dim qualifiche As New List(Of String)
        ' GetQualifiche is read again on each pass and indexed by column name, so the loop relies
        ' on every access giving the same open reader.
        While cat.GetQualifiche.Read()
            qualifiche.Add(CStr(cat.GetQualifiche("Codice")) & " " & CStr(cat.GetQualifiche("Descrizione")))
        End While
        ' Sorted before comparing, so the order in which the reader returns rows does not matter.
        Assert.Equal({"1 OPERAIO", "2 IMPIEGATO"}, qualifiche.OrderBy(Function(q) q).ToArray())
        Assert.True(cat.GetTrascodifica.Read())
        Assert.Equal("QUADRO", CStr(cat.GetTrascodifica("Deli")))
    End Sub

End Class
