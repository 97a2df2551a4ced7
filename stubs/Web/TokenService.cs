// stubs/Web: stand-in for the portal's token service and login page, called by 004_RalroVex; not the real portal.
//   POST /token   form grant_type=password&userName=U&password=P
//     -> 200 {"access_token":T,"token_type":"bearer","expires_in":86399,"userName":U}
//        T = lowercase hex SHA-256 of "U:P" (computed from the request: the same pair gets the same token).
//     -> 400 {"error":...} the refusal rule: grant_type other than "password", or an empty user name or password.
//   GET /LoginExt?t=..&u=..&d=..&token=..[&redirectUrl=..]
//     -> a plain page: whether the token is one this stand-in issued to user u, and the values received.
//        The stand-in holds no private key: the signature t is shown, not checked.
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Web;
using Newtonsoft.Json;

namespace Stubs.Web
{
    public sealed class TokenService : HttpService
    {
        private readonly ConcurrentDictionary<string, string> issued = new ConcurrentDictionary<string, string>();

        protected override void Handle(HttpListenerRequest request, HttpListenerResponse response)
        {
            string path = request.Url.AbsolutePath.TrimEnd('/').ToLowerInvariant();
            if (path == "/token" && request.HttpMethod == "POST") Token(request, response);
            else if (path == "/loginext" && request.HttpMethod == "GET") LoginExt(request, response);
            else Reply(response, 404, "text/plain", "not found");
        }

        private void Token(HttpListenerRequest request, HttpListenerResponse response)
        {
            string body;
            using (var reader = new StreamReader(request.InputStream, Encoding.UTF8)) body = reader.ReadToEnd();
            var form = HttpUtility.ParseQueryString(body);
            string user = form["userName"], password = form["password"];
            if (form["grant_type"] != "password")
            {
                Json(response, 400, new Dictionary<string, object> { { "error", "unsupported_grant_type" } });
                return;
            }
            if (string.IsNullOrEmpty(user) || string.IsNullOrEmpty(password))
            {
                Json(response, 400, new Dictionary<string, object> {
                    { "error", "invalid_grant" }, { "error_description", "The user name or password is incorrect." } });
                return;
            }
            string token;
            using (var sha = SHA256.Create())
            {
                var sb = new StringBuilder();
                foreach (byte b in sha.ComputeHash(Encoding.UTF8.GetBytes(user + ":" + password))) sb.Append(b.ToString("x2"));
                token = sb.ToString();
            }
            issued[token] = user;
            Json(response, 200, new Dictionary<string, object> {
                { "access_token", token }, { "token_type", "bearer" }, { "expires_in", 86399 }, { "userName", user } });
        }

        private void LoginExt(HttpListenerRequest request, HttpListenerResponse response)
        {
            var q = request.QueryString;
            string user, token = q["token"] ?? "";
            bool valid = issued.TryGetValue(token, out user) && user == q["u"];
            var html = new StringBuilder("<html><body><h1>Portal stand-in</h1><p>")
                .Append(valid ? "Signed in as " + HttpUtility.HtmlEncode(q["u"]) : "Sign-in refused: no token issued to this user")
                .Append("</p><ul>");
            foreach (string key in q.AllKeys)
                html.Append("<li>").Append(HttpUtility.HtmlEncode(key)).Append(" = ").Append(HttpUtility.HtmlEncode(q[key])).Append("</li>");
            Reply(response, valid ? 200 : 401, "text/html", html.Append("</ul></body></html>").ToString());
        }

        private static void Json(HttpListenerResponse response, int status, object value)
        {
            Reply(response, status, "application/json", JsonConvert.SerializeObject(value));
        }
    }
}
