// stubs/Web: stand-in for the FattureInCloud REST API v2 that 016_FattureInCloud calls (011's invoicing guide).
// Not the real service: one company (id 1) kept in memory while the stand-in runs, with the endpoints 016 uses:
//   GET  /user/companies
//   GET  /c/{c}/entities/clients?per_page=&page=    GET /c/{c}/entities/clients/{id}
//   POST /c/{c}/entities/clients                    PUT /c/{c}/entities/clients/{id}
//   GET  /c/{c}/info/vat_types    GET /c/{c}/info/payment_methods    GET /c/{c}/settings/tax_profile
//   POST /c/{c}/issued_documents (numbered per type and year: the next number)
//   GET  /c/{c}/issued_documents?type=&fields=id,date&per_page=&page=
// Answers wrap their content in {"data": ...}, lists also carry last_page. A request without the bearer token the
// stand-in was started with (default "token") is refused (401), one for another company than 1 is not found (404).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using Newtonsoft.Json.Linq;

namespace Stubs.Web
{
    public sealed class FattureInCloudService : HttpService
    {
        private readonly List<JObject> clients = new List<JObject>();
        private readonly List<JObject> documents = new List<JObject>();
        private int nextId = 1;
        private readonly string token;

        public FattureInCloudService(string token = null) { this.token = token ?? "token"; }

        // The company's own settings: its VAT rates and payment methods.
        private static readonly JArray VatTypes = JArray.Parse(
            "[{id:1,value:22,description:'Ordinaria'},{id:2,value:10,description:'Ridotta'},{id:3,value:4,description:'Minima'},{id:4,value:0,description:'Esente art. 10'}]");
        private static readonly JArray PaymentMethods = JArray.Parse(
            "[{id:1,name:'Bonifico bancario',is_default:true},{id:2,name:'Contanti',is_default:false}]");

        protected override void Handle(HttpListenerRequest request, HttpListenerResponse response)
        {
            lock (clients)
            {
                string[] path = request.Url.AbsolutePath.Trim('/').Split('/');
                string body = new StreamReader(request.InputStream).ReadToEnd();
                if (request.Headers["Authorization"] != "Bearer " + token)
                {
                    Reply(response, 401, "application/json", "{\"error\":{\"code\":\"no_permission\",\"message\":\"Unauthorized\"}}");
                    return;
                }
                JToken answer = Answer(request.HttpMethod, path, request.QueryString, body);
                if (answer == null) Reply(response, 404, "application/json", "{\"error\":{\"message\":\"Not found\"}}");
                else Reply(response, 200, "application/json", answer.ToString());
            }
        }

        private JToken Answer(string method, string[] path, System.Collections.Specialized.NameValueCollection query, string body)
        {
            // Only one company, id 1 and named Studio, is listed whatever the token, whereas the
            // real API lists the companies that the token's user can reach.
            if (method == "GET" && path.Length == 2 && path[0] == "user" && path[1] == "companies")
                return Data(new JObject { ["companies"] = new JArray(new JObject { ["id"] = 1, ["name"] = "Studio" }) });
            if (path.Length < 3 || path[0] != "c" || path[1] != "1") return null;
            string area = path[2] + (path.Length > 3 ? "/" + path[3] : "");
            switch (method + " " + area)
            {
                case "GET entities/clients":
                    if (path.Length == 5) return Data(clients.FirstOrDefault(c => (string)c["id"] == path[4]));
                    return Page(clients, query);
                case "POST entities/clients":
                    JObject client = (JObject)JObject.Parse(body)["data"];
                    client["id"] = nextId++;
                    clients.Add(client);
                    return Data(client);
                case "PUT entities/clients":
                    JObject changed = (JObject)JObject.Parse(body)["data"];
                    int i = clients.FindIndex(c => (string)c["id"] == path[4]);
                    if (i < 0) return null;
                    changed["id"] = clients[i]["id"];
                    clients[i] = changed;
                    return Data(changed);
                case "GET info/vat_types": return Data(VatTypes);
                case "GET info/payment_methods": return Data(PaymentMethods);
                case "GET settings/tax_profile":
                    return Data(new JObject { ["default_withholding_tax"] = 0, ["default_rivalsa"] = 0, ["default_cassa"] = 0 });
                case "POST issued_documents":
                    JObject doc = (JObject)JObject.Parse(body)["data"];
                    string type = (string)doc["type"] ?? "invoice";
                    string year = ((string)doc["date"] ?? DateTime.Today.ToString("yyyy-MM-dd")).Substring(0, 4);
                    doc["id"] = nextId++;
                    doc["type"] = type;
                    doc["number"] = documents.Count(d => (string)d["type"] == type && ((string)d["date"]).StartsWith(year)) + 1;
                    doc["date"] = (string)doc["date"] ?? DateTime.Today.ToString("yyyy-MM-dd");
                    documents.Add(doc);
                    return Data(doc);
                case "GET issued_documents":
                    var chosen = documents.Where(d => query["type"] == null || (string)d["type"] == query["type"]).ToList();
                    if (query["fields"] != null)
                    {
                        string[] fields = query["fields"].Split(',');
                        chosen = chosen.Select(d => new JObject(d.Properties().Where(p => fields.Contains(p.Name)))).ToList();
                    }
                    return Page(chosen, query);
            }
            return null;
        }

        private static JObject Data(JToken data) => data == null ? null : new JObject { ["data"] = data };

        private static JObject Page(List<JObject> items, System.Collections.Specialized.NameValueCollection query)
        {
            int perPage = int.TryParse(query["per_page"], out int p) && p > 0 ? p : 50;
            int page = int.TryParse(query["page"], out int n) && n > 0 ? n : 1;
            int lastPage = Math.Max(1, (items.Count + perPage - 1) / perPage);
            return new JObject
            {
                ["data"] = new JArray(items.Skip((page - 1) * perPage).Take(perPage)),
                ["current_page"] = page,
                ["last_page"] = lastPage
            };
        }
    }
}
