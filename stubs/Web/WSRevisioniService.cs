// stubs/Web: stand-in for the revisions/licence SOAP service WSRevisioni (019 WSRevisioni1.Service, 027 cntRevisioni):
// a licence server, so it always refuses. Every SOAP call (GetRevisioni, GetNotizie, GetAbilitazioni,
// GetVersioneDupliche) gets a SOAP 1.1 fault; the client raises SoapException and the caller's check fails.
// Not the real service.
using System.Net;

namespace Stubs.Web
{
    public sealed class WSRevisioniService : HttpService
    {
        protected override void Handle(HttpListenerRequest request, HttpListenerResponse response)
        {
            Reply(response, 500, "text/xml",
                "<?xml version=\"1.0\" encoding=\"utf-8\"?>" +
                "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><soap:Fault>" +
                "<faultcode>soap:Server</faultcode><faultstring>Licenza rifiutata</faultstring>" +
                "</soap:Fault></soap:Body></soap:Envelope>");
        }
    }
}
