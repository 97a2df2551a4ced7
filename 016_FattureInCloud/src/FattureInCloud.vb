' Wraps an invoicing REST API in one class. The four FIC_ request methods build each call from
' EndPointURL2 plus a relative path and send api_token as a bearer token. The client,
' issued-document, VAT, payment-method and tax-profile methods all go through those four methods,
' unwrap the response's data member and deserialize it with Newtonsoft.Json into the model types.
' Most failures are caught and either shown in a message box or swallowed, so callers get Nothing,
' zero or a default result instead of an exception. api_companyID must be set before any
' company-scoped call, and ritAcconto, rivalsa and cassa only hold server values after
' profiloFiscaleV2 has run.
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text


Public Class FattureInCloud

    Private EndPointURL As String = "https://api.fattureincloud.it:443/v1"
    ''' <summary>
    ''' Base address used by every FIC_ request method; each method appends a path such as
    ''' /c/{id}/entities/clients to it.
    ''' </summary>
    Private EndPointURL2 As String = My.Settings.EndPointURL2
    Public Property api_uid As String = ""
    Public Property api_key As String = ""
    Public Property api_token As String = ""
    Public Property api_companyID As String = ""
    Public Property ritAcconto As Decimal
    Public Property cassa As Decimal
    Public Property rivalsa As Decimal
    Public Property api_Response As String = String.Empty
    Private Descrizione_Errore As String = ""
    Private idFattura As String = ""
    ''' <summary>
    ''' Shared by all instances so connections are reused; for that reason the token goes on each
    ''' request message rather than on the client's default headers, which would mix up tokens
    ''' between instances.
    ''' </summary>
    Private Shared ReadOnly ClientHttp As New Net.Http.HttpClient()

    Public Function getDescrizioneErrore() As String
        Return Descrizione_Errore
    End Function
    Public Function getIdFattura() As String
        Return idFattura
    End Function

    Public Sub New(ByVal UID As String, ByVal KEY As String, ByVal Token As String, ByVal CompanyID As String)
        api_uid = UID
        api_key = KEY
        api_token = Token
        api_companyID = CompanyID
    End Sub

    Public Sub New(ByVal IndirizzoEndPoint As String, ByVal UID As String, ByVal KEY As String, ByVal Token As String, ByVal CompanyID As String)
        EndPointURL = IndirizzoEndPoint
        api_uid = UID
        api_key = KEY
        api_token = Token
        api_companyID = CompanyID
    End Sub

    ''' <summary>
    ''' Converts in both directions between the short local document names and the API type names,
    ''' e.g. "ndc" gives "credit_note" and "credit_note" gives "ndc". "proforma" maps to itself, and
    ''' any unknown value is returned unchanged.
    ''' </summary>
    Public Function TraduciTipoDoc(ByVal tipoDocumento As String) As String

        Select Case tipoDocumento
            Case "fatture"
                tipoDocumento = "invoice"
            Case "proforma"
                tipoDocumento = "proforma"
            Case "ordini"
                tipoDocumento = "order"
            Case "preventivi"
                tipoDocumento = "quote"
            Case "ndc"
                tipoDocumento = "credit_note"
            Case "ricevute"
                tipoDocumento = "recipt"
            Case "ddt"
                tipoDocumento = "delivery_note"
            Case "rapporti"
                tipoDocumento = "work_report"
            Case "ordforn"
                tipoDocumento = "supplier_order"

            Case "invoice"
                tipoDocumento = "fatture"
            Case "order"
                tipoDocumento = "ordini"
            Case "quote"
                tipoDocumento = "preventivi"
            Case "credit_note"
                tipoDocumento = "ndc"
            Case "recipt"
                tipoDocumento = "ricevute"
            Case "delivery_note"
                tipoDocumento = "ddt"
            Case "work_report"
                tipoDocumento = "rapporti"
            Case "supplier_order"
                tipoDocumento = "ordforn"
        End Select

        Return tipoDocumento
    End Function


#Region "FIC GESTIONE GET - POST - PUT"

    ''' <summary>
    ''' Sends an authenticated GET and returns the JSON text of the response's data member. It
    ''' returns an empty string when the body has no data member or when the call or parsing fails;
    ''' the failure is shown in a message box.
    ''' </summary>
    Public Async Function FIC_GET(ByVal url As String) As Task(Of String)

        Dim endpoint As New Uri(EndPointURL2 & url)
        Dim data As JToken
        Try
            Dim request As Net.Http.HttpRequestMessage = New Net.Http.HttpRequestMessage()
            request.Method = New Net.Http.HttpMethod("GET")
            request.RequestUri = endpoint
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Me.api_token)

            Dim responsemessage = Await ClientHttp.SendAsync(request)
            Dim body = Await responsemessage.Content.ReadAsStringAsync()

            ' Parsing as a JObject requires the body to be a JSON object; an array or non-JSON
            ' body throws and ends in the catch.
            Dim o As JObject = JObject.Parse(body)
            data = o("data")

        Catch exception As Exception
            MsgBox(exception.Message & " - FIC_GET", MsgBoxStyle.OkOnly)
        End Try
        If Not IsNothing(data) Then
            Return data.ToString
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' Paged GET: parseParam chooses the element type used to deserialize data, and last_page is
    ''' copied so callers can loop or jump pages. An unrecognised parseParam leaves Result.data
    ''' unset, and on any failure the default Result is returned after a message box.
    ''' </summary>
    Public Async Function FIC_GET_PlusParameters(ByVal url As String, ByVal parseParam As String) As Task(Of CompleteResponseClass)

        Dim endpoint As New Uri(EndPointURL2 & url)
        Dim Result As New CompleteResponseClass

        Dim data As JToken
        Dim last_page As JToken

        Try
            Dim request As Net.Http.HttpRequestMessage = New Net.Http.HttpRequestMessage()
            request.Method = New Net.Http.HttpMethod("GET")
            request.RequestUri = endpoint
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Me.api_token)

            Dim responsemessage = Await ClientHttp.SendAsync(request)
            Dim body = Await responsemessage.Content.ReadAsStringAsync()

            Dim o As JObject = JObject.Parse(body)
            data = o("data")
            last_page = o("last_page")

            Dim risultato As String
            risultato = data.ToString

            Select Case parseParam
                Case "ClienteLimitatoV2"
                    Result.data = JsonConvert.DeserializeObject(Of IList(Of ClienteLimitatoV2))(o("data").ToString)
                Case "NumerazioneFattura"
                    Result.data = JsonConvert.DeserializeObject(Of IList(Of NumerazioneFattura))(o("data").ToString)
            End Select
            ' CType on a JToken converts the JSON number; if last_page is absent this throws and
            ' the catch runs, although data has already been filled.
            Result.last_page = CType(last_page, Integer)

        Catch exception As Exception
            MsgBox(exception.Message & " - FIC_GET_PlusParameters", MsgBoxStyle.OkOnly)
        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Sends an authenticated POST and returns only the status code. When no response arrived,
    ''' Nothing becomes the enum's zero value, which matches no real HTTP status.
    ''' </summary>
    Public Async Function FIC_POST(ByVal url As String, ByVal body As StringContent) As Task(Of System.Net.HttpStatusCode)

        Dim endpoint As New Uri(EndPointURL2 & url)
        Dim response As HttpResponseMessage
        Try
            Dim request As Net.Http.HttpRequestMessage = New Net.Http.HttpRequestMessage()
            request.Method = New Net.Http.HttpMethod("POST")
            request.RequestUri = endpoint
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Me.api_token)
            request.Content = body

            response = Await ClientHttp.SendAsync(request)

        Catch exception As Exception
            MsgBox(exception.Message & " - FIC_POST", MsgBoxStyle.OkOnly)
        End Try
        If IsNothing(response) Then Return Nothing

        Return response.StatusCode

    End Function

    ''' <summary>
    ''' POST whose response data is deserialized as a created document, so callers get both the new
    ''' document's details and the status. If parsing fails, status stays at its default even when
    ''' the server answered.
    ''' </summary>
    Public Async Function FIC_POST_PlusBody(ByVal url As String, ByVal body As StringContent) As Task(Of Data_SuccessV2Class)

        Dim endpoint As New Uri(EndPointURL2 & url)
        Dim Risposta As New Data_SuccessV2Class
        Dim data As JToken
        Dim response As HttpResponseMessage

        Try
            Dim request As Net.Http.HttpRequestMessage = New Net.Http.HttpRequestMessage()
            request.Method = New Net.Http.HttpMethod("POST")
            request.RequestUri = endpoint
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Me.api_token)
            request.Content = body

            response = Await ClientHttp.SendAsync(request)
            Dim responseBody = Await response.Content.ReadAsStringAsync()

            data = JObject.Parse(responseBody)("data")

            Dim esito As DocumentoEmessoReturnV2 = JsonConvert.DeserializeObject(Of DocumentoEmessoReturnV2)(data.ToString)
            Risposta.data = esito
            Risposta.status = response.StatusCode

        Catch exception As Exception
            MsgBox(exception.Message & " - FIC_POST_PlusBody", MsgBoxStyle.OkOnly)
        End Try

        Return Risposta

    End Function

    ''' <summary>
    ''' PUT counterpart of FIC_POST: it returns the status code, or zero when no response was
    ''' received.
    ''' </summary>
    Public Async Function FIC_PUT(ByVal url As String, ByVal body As StringContent) As Task(Of System.Net.HttpStatusCode)

        Dim endpoint As New Uri(EndPointURL2 & url)
        Dim response As HttpResponseMessage
        Try
            Dim request As Net.Http.HttpRequestMessage = New Net.Http.HttpRequestMessage()
            request.Method = New Net.Http.HttpMethod("PUT")
            request.RequestUri = endpoint
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Me.api_token)
            request.Content = body

            response = Await ClientHttp.SendAsync(request)

        Catch exception As Exception
            MsgBox(exception.Message & " - FIC_PUT", MsgBoxStyle.OkOnly)
        End Try
        If IsNothing(response) Then Return Nothing

        Return response.StatusCode

    End Function

#End Region

#Region "API V2 CLIENTI"

    ''' <summary>
    ''' Scans the client list page by page, 100 clients per page, until a client matches the VAT
    ''' number or the last page is read. The VAT number takes precedence; the tax code is used only
    ''' when piva is empty. If both are empty nothing can match and every page is fetched. Any
    ''' exception is swallowed and gives Nothing.
    ''' </summary>
    Public Async Function GetClienteLimitatoV2(ByVal piva As String, Optional ByVal cf As String = "") As Task(Of ClienteLimitatoV2)
        Dim cliente As ClienteLimitatoV2
        Try
            Dim page As Integer = 1
            Dim ListaClienti As IList(Of ClienteLimitatoV2)
            Dim CRLS As CompleteResponseClass

            Do
                CRLS = Await ClienteListaV2(page)
                ListaClienti = CRLS.data
                If (ListaClienti.Any) Then
                    If (piva <> String.Empty) Then
                        cliente = ListaClienti.Where(Function(x) String.Equals(x.vat_number, piva)).ElementAtOrDefault(0)
                    ElseIf (cf <> String.Empty) Then
                        cliente = ListaClienti.Where(Function(x) String.Equals(x.tax_code, cf)).ElementAtOrDefault(0)
                    End If
                End If
                ' With last_page 3 and no match, pages 1, 2 and 3 are fetched and the loop exits
                ' after page 3 because page >= last_page.
                If (Not IsNothing(cliente) Or page >= CRLS.last_page) Then
                    Exit Do
                End If

                page += 1
            Loop

        Catch ex As Exception

        End Try

        Return cliente

    End Function

    ''' <summary>
    ''' Fetches one full client record by id. Nothing is returned when the GET yields an empty
    ''' string or deserialization throws.
    ''' </summary>
    Public Async Function GetClienteV2(ByVal client_id As Integer) As Task(Of ClienteV2)
        Dim risultato As ClienteV2
        Dim risposta As String
        Try
            risposta = Await FIC_GET(String.Format("/c/{0}/entities/clients/{1}", Me.api_companyID, client_id))
            risultato = JsonConvert.DeserializeObject(Of ClienteV2)(risposta)
        Catch ex As Exception

        End Try
        Return risultato
    End Function

    Public Async Function ClienteListaV2(Optional ByVal page As Integer = 1) As Task(Of CompleteResponseClass)

        Dim risposta As CompleteResponseClass
        Dim per_page As Integer = 100
        Try
            ' The "ClienteLimitatoV2" key makes FIC_GET_PlusParameters deserialize data as a list
            ' of limited client records.
            risposta = Await FIC_GET_PlusParameters(String.Format("/c/{0}/entities/clients?per_page={1}&page={2}", Me.api_companyID, per_page, page), "ClienteLimitatoV2")
        Catch exception As Exception
            MsgBox(exception.Message & " - ClienteListaV2", MsgBoxStyle.OkOnly)
        End Try

        Return risposta

    End Function

    ''' <summary>
    ''' Upsert keyed only on vat_number, with the tax code passed as empty. A client with an empty
    ''' VAT number therefore never matches and is always created anew, even if one with the same tax
    ''' code exists.
    ''' </summary>
    Public Async Function ClienteInserisciV2(ByVal cliente As ClienteV2Send) As Task(Of System.Net.HttpStatusCode)
        Dim risposta As System.Net.HttpStatusCode
        Dim esistente As ClienteLimitatoV2 = Await GetClienteLimitatoV2(cliente.vat_number, "")

        If (Not IsNothing(esistente)) Then
            ' Copies the found id so the update targets that existing record.
            cliente.id = esistente.id
            risposta = Await ClienteModificaV2(cliente)
        Else
            risposta = Await ClienteNuovoV2(cliente)
        End If

        Return risposta
    End Function

    ''' <summary>
    ''' Fetches the full stored record first, so fields not overwritten below keep their server
    ''' values. It then PUTs the record wrapped under a data member and returns zero when the record
    ''' cannot be fetched.
    ''' </summary>
    Private Async Function ClienteModificaV2(ByVal clienteNew As ClienteV2Send) As Task(Of System.Net.HttpStatusCode)

        Dim esito As System.Net.HttpStatusCode
        Dim cliente As ClienteV2 = Await GetClienteV2(clienteNew.id)

        If (Not IsNothing(cliente)) Then
            cliente.tax_code = clienteNew.tax_code


            ' An 11-character code sets company and a 16-character code sets person; any other
            ' length keeps the type read from the server.
            Select Case cliente.tax_code.Length
                Case 11
                    cliente.type = "company"
                Case 16
                    cliente.type = "person"
            End Select

            cliente.name = clienteNew.name
            cliente.first_name = clienteNew.first_name
            cliente.last_name = clienteNew.last_name
            cliente.vat_number = clienteNew.vat_number
            cliente.phone = clienteNew.phone
            cliente.fax = clienteNew.fax
            cliente.email = clienteNew.email
            cliente.certified_email = clienteNew.certified_email
            cliente.address_street = clienteNew.address_street
            cliente.address_postal_code = clienteNew.address_postal_code
            cliente.address_city = clienteNew.address_city
            cliente.address_province = clienteNew.address_province


            Try
                Dim data As New DataV2Class With {.data = cliente}
                Dim json As String = JsonConvert.SerializeObject(data)
                Dim body As New StringContent(json, System.Text.Encoding.UTF8, "application/json")

                esito = Await Me.FIC_PUT(String.Format("/c/{0}/entities/clients/{1}", Me.api_companyID, cliente.id), body)
            Catch ex As Exception

            End Try
        End If
        Return esito

    End Function

    ''' <summary>
    ''' Creates a client by POSTing it wrapped under a data member; a swallowed exception leaves the
    ''' result at zero.
    ''' </summary>
    Private Async Function ClienteNuovoV2(ByVal cliente As ClienteV2Send) As Task(Of System.Net.HttpStatusCode)

        Dim esito As System.Net.HttpStatusCode

        Try
            Dim data As New DataV2Class With {.data = cliente}
            Dim json As String = JsonConvert.SerializeObject(data)
            Dim body As New StringContent(json, System.Text.Encoding.UTF8, "application/json")

            esito = Await FIC_POST(String.Format("/c/{0}/entities/clients", Me.api_companyID), body)

        Catch ex As Exception

        End Try

        Return esito

    End Function

#End Region

#Region "API V2 - FATTURE EMESSE NEW"

    ''' <summary>
    ''' Posts a new issued document and returns the created document with the status.
    ''' id_clienteFattura is not read here, and a swallowed exception gives Nothing.
    ''' </summary>
    Public Async Function FatturaNuovoV2(ByVal fattura As DocumentoEmessoV2, Optional ByVal id_clienteFattura As String = "") As Task(Of Data_SuccessV2Class)

        Dim esito As Data_SuccessV2Class

        Try
            Dim data As New DataV2Class With {.data = fattura}
            Dim json As String = JsonConvert.SerializeObject(data)
            Dim body As New StringContent(json, System.Text.Encoding.UTF8, "application/json")

            esito = Await FIC_POST_PlusBody(String.Format("/c/{0}/issued_documents", Me.api_companyID), body)

        Catch ex As Exception

        End Try

        Return esito

    End Function

#End Region

#Region "API V2 - HELPER"

    ''' <summary>
    ''' Returns the id of the first company listed for the user, or 0 when the response is empty,
    ''' the list is empty, or the call fails.
    ''' </summary>
    Public Async Function GetCompanyID() As Task(Of Integer)

        Dim oUserCompany As New UserCompany
        Dim esito As Integer = 0
        Try
            Dim risposta As String = Await FIC_GET("/user/companies")
            If (risposta <> String.Empty) Then
                oUserCompany = JsonConvert.DeserializeObject(Of UserCompany)(risposta)
                esito = oUserCompany.companies.First.id
            End If
        Catch exception As Exception
            MsgBox(exception.Message & " - GetCompanyID", MsgBoxStyle.OkOnly)
        End Try
        Return esito

    End Function

    ''' <summary>
    ''' Lists the company's VAT types; on failure it shows a message box and returns Nothing.
    ''' </summary>
    Public Async Function listaIvaV2API() As Task(Of IList(Of AliquoteIvaV2))

        Dim esito As IList(Of AliquoteIvaV2)

        Try
            Dim risposta As String = Await FIC_GET(String.Format("/c/{0}/info/vat_types", Me.api_companyID))
            esito = JsonConvert.DeserializeObject(Of IList(Of AliquoteIvaV2))(risposta)
        Catch exception As Exception
            MsgBox(exception.Message & " - listaIvaV2API", MsgBoxStyle.OkOnly)
        End Try

        Return esito

    End Function

    ''' <summary>
    ''' Finds the latest document of one type in the given year, using two requests. The first
    ''' request reads page 1 only to learn last_page, and the second request fetches that last page.
    ''' Only documents on that page are searched.
    ''' </summary>
    Public Async Function UltimaDataV2(ByVal anno As String, ByVal tipoDoc As String) As Task(Of NumerazioneFattura)

        Dim esito As New NumerazioneFattura
        Dim per_page As Integer = 100
        Dim page As Integer = 1

        Try
            ' Converting an Italian name here makes it an API type. An API name passed in is used
            ' as given.
            If Not {"invoice", "proforma", "order", "quote", "credit_note", "recipt", "delivery_note", "work_report", "supplier_order"}.Contains(tipoDoc) Then
                tipoDoc = TraduciTipoDoc(tipoDoc)
            End If
            Dim CRLS As CompleteResponseClass = Await FIC_GET_PlusParameters(String.Format("/c/{0}/issued_documents?type={1}&fields=id,date&per_page={2}&page={3}", Me.api_companyID, tipoDoc, per_page, page), "NumerazioneFattura")
            ' When everything fits on one page, last_page is 1 and the same page is requested
            ' again.
            CRLS = Await FIC_GET_PlusParameters(String.Format("/c/{0}/issued_documents?type={1}&fields=id,date&per_page={2}&page={3}", Me.api_companyID, tipoDoc, per_page, CRLS.last_page), "NumerazioneFattura")

            Dim fatture As List(Of NumerazioneFattura)
            ' Compares the first four characters of each date with anno, so the dates must start
            ' with the year.
            fatture = CType(CRLS.data, IList(Of NumerazioneFattura)).Where(Function(x) x.date.Substring(0, 4).Equals(anno)).ToList
            ' Ordering is by date string, which is chronological only for year-first dates. When
            ' nothing matches, FirstOrDefault replaces the new instance with Nothing.
            esito = fatture.OrderByDescending(Function(f) f.date).FirstOrDefault

        Catch ex As Exception
            MsgBox(ex.Message & " - UltimaDataV2", MsgBoxStyle.Exclamation)
        End Try

        Return esito

    End Function

#End Region

#Region "API V1 - MODALITA PAGAMENTO"

    ''' <summary>
    ''' ottieni la lista delle modalità pagamento
    ''' </summary>
    ''' <returns>List(Of MetodiPagamento), infos about payment methods set in the company</returns>

    Public Async Function listaModalitaPagamento() As Task(Of List(Of MetodiPagamento))
        ' The fields filter limits each payment method to id, name and is_default; failures are
        ' swallowed and give Nothing.
        Dim filteredList As List(Of MetodiPagamento)
        Try
            Dim risposta As String = Await FIC_GET(String.Format("/c/{0}/info/payment_methods?fields=id,name,is_default", Me.api_companyID))
            filteredList = JsonConvert.DeserializeObject(Of List(Of MetodiPagamento))(risposta)
        Catch ex As Exception

        End Try
        Return filteredList
    End Function

#End Region

    ''' <summary>
    ''' Loads the default withholding tax, rivalsa and cassa rates from the tax profile into this
    ''' instance's properties. anno is not used by the request.
    ''' </summary>
    Public Async Function profiloFiscaleV2(ByVal anno As Integer) As Task

        Try
            Dim risposta As String = Await FIC_GET(String.Format("/c/{0}/settings/tax_profile", Me.api_companyID))
            Dim paymAccount As PaymentAccount = JsonConvert.DeserializeObject(Of PaymentAccount)(risposta)
            Me.ritAcconto = paymAccount.default_withholding_tax
            Me.rivalsa = paymAccount.default_rivalsa
            Me.cassa = paymAccount.default_cassa
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Function

End Class
