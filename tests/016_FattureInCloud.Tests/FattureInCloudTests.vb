Imports FattureInCloud
Imports Xunit

' 016 against the FattureInCloud stand-in of stubs/Web; its setting EndPointURL2 (a host sets it in its .config)
' points at the stand-in.
Public Class FattureInCloudTests
    Implements IDisposable

    ''' <summary>
    ''' Stub of the FattureInCloud service. xUnit builds a new class instance for each test, so
    ''' every test starts it on port 5081 with no clients or documents left from another test.
    ''' </summary>
    Private ReadOnly servizio As New Stubs.Web.FattureInCloudService()
    Private ReadOnly fic As FattureInCloud.FattureInCloud

    Public Sub New()
        servizio.Start(5081)
        ' The settings object is reached by reflection as FattureInCloud.My.MySettings.Default.
        ' EndPointURL2 is changed only in memory, since Save is never called, and this happens
        ' before fic is built.
        Dim impostazioni = GetType(FattureInCloud.FattureInCloud).Assembly.GetType("FattureInCloud.My.MySettings").GetProperty("Default").GetValue(Nothing)
        CType(impostazioni, Configuration.ApplicationSettingsBase)("EndPointURL2") = "http://127.0.0.1:5081"
        fic = New FattureInCloud.FattureInCloud("uid", "key", "token", "1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the stub so that the next test's Start can bind port 5081 again.
        servizio.Dispose()
    End Sub

    <Fact>
    Public Async Function ClienteInserisci_CreaEPoiAggiornaPerPartitaIva() As Task
        Dim cliente As New ClienteV2Send With {.name = "ALFA SRL", .vat_number = "01234567890", .tax_code = "01234567890", .address_city = "ROMA"}
        ' ClienteInserisciV2 yields the HTTP status itself, while FatturaNuovoV2 below yields an
        ' object whose status field carries it.
        Assert.Equal(Net.HttpStatusCode.OK, (Await fic.ClienteInserisciV2(cliente)))

        Dim modificato As New ClienteV2Send With {.name = "ALFA SPA", .vat_number = "01234567890", .tax_code = "01234567890", .address_city = "MILANO"}
        ' The same vat_number as the first call: the client must be updated in place, so the list
        ' further down still holds one entry.
        Assert.Equal(Net.HttpStatusCode.OK, (Await fic.ClienteInserisciV2(modificato)))

        ' Both name and address_city come from the second send, which shows that every field was
        ' replaced and not just the name.
        Dim lista = CType((Await fic.ClienteListaV2()).data, IList(Of ClienteLimitatoV2))
        Assert.Equal(1, lista.Count)
        Assert.Equal("ALFA SPA", lista(0).name)
        Assert.Equal("MILANO", lista(0).address_city)
        Assert.Equal("company", (Await fic.GetClienteV2(lista(0).id)).type)
    End Function

    ' A client without VAT number (a person) comes first on the page: the company is still found by its VAT number
    ' and updated, not created a second time.
    <Fact>
    Public Async Function ClienteInserisci_UnClienteSenzaPartitaIvaNonDuplicaLAzienda() As Task
        ' This person has a tax code but vat_number is Nothing, so it cannot match the company by
        ' VAT number.
        Await fic.ClienteInserisciV2(New ClienteV2Send With {.name = "MARIO ROSSI", .vat_number = Nothing, .tax_code = "RSSMRA80A01H501U"})
        Await fic.ClienteInserisciV2(New ClienteV2Send With {.name = "ALFA SRL", .vat_number = "01234567890", .tax_code = "01234567890"})
        Await fic.ClienteInserisciV2(New ClienteV2Send With {.name = "ALFA SPA", .vat_number = "01234567890", .tax_code = "01234567890"})

        Dim lista = CType((Await fic.ClienteListaV2()).data, IList(Of ClienteLimitatoV2))
        ' The order is kept: the person first, then the single company entry, renamed by the third
        ' call.
        Assert.Equal({"MARIO ROSSI", "ALFA SPA"}, lista.Select(Function(c) c.name))
    End Function

    <Fact>
    Public Async Function UltimaData_LUltimoDocumentoDellAnnoRichiesto() As Task
        ' Two invoices dated in 2024 and one in 2025, so the later 2025 date must not count for
        ' 2024.
        For Each data As String In {"2024-03-10", "2024-11-05", "2025-01-15"}
            Dim esito = (Await fic.FatturaNuovoV2(New DocumentoEmessoV2 With {.type = "invoice", .[date] = data}))
            Assert.Equal(Net.HttpStatusCode.OK, esito.status)
        Next

        Assert.Equal("2024-11-05", (Await fic.UltimaDataV2("2024", "fatture")).date)
        ' A year with no documents gives Nothing rather than an object with an empty date.
        Assert.Null(Await fic.UltimaDataV2("2023", "fatture"))
    End Function

End Class
