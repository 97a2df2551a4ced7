/*
 * Takes a semicolon-separated command line of user name, password and optional start path, trades
 * the credentials for an access token at the portal's /token endpoint, then opens a /LoginExt URL
 * in the default browser. The URL carries an MD5 hex signature over the private key, user name,
 * token and a minute-resolution timestamp, so the receiving side can rebuild and compare it. The
 * base URL comes from the PortalURL app setting, with a built-in fallback.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Newtonsoft.Json;
using System;
using System.Linq;
using System.Net;
using System.Runtime.CompilerServices;
using System.Text;
using System.Security.Cryptography;
using System.Diagnostics;
using System.IO;

namespace RalroVex
{
    internal static class Module1
    {
        const string privateKey = "<PRIVATE_KEY>";

        [MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
        [STAThread]
        public static void Main()
        {
            // Arguments after the executable name are split on ';', so "alice;pw;Reports" yields
            // three elements; with fewer than three, indexing in LoginSilente throws and its catch
            // shows the message.
            LoginSilente(Interaction.Command().Split(new char[] { ';' }));
            ProjectData.EndApp();
        }

        public static void LoginSilente(string[] args)
        {
            try
            {
                string fUsername = args[0];
                string fPassword = args[1];
                string strStartPath = args[2];


                string fBaseURL = System.Configuration.ConfigurationManager.AppSettings["PortalURL"] ?? "https://suite.portal.example";


                // "%2f" is an encoded slash, so start path Reports becomes redirectUrl=%2fReports;
                // the path itself is not escaped.
                string strAddPath = string.Concat("%2f", strStartPath);

                string token = GeneraToken(fUsername, fPassword);

                // The same string is both hashed and sent as d, so the signature and the parameter
                // always agree.
                String strTimestamp = DateTime.Now.ToString("yyyyMMddHHmm");

                // The verifier must concatenate the same four values in this exact order to
                // reproduce the hash.
                string fTokendot = CalculateMD5Hash(privateKey + fUsername + token + strTimestamp);

                String fURLParam;

                // An empty start path drops the redirectUrl parameter entirely.
                if (strStartPath != "")

                {
                    fURLParam = string.Concat(fBaseURL, "/LoginExt?t=", fTokendot, "&u=", Uri.EscapeDataString(fUsername), "&d=", strTimestamp, "&token=", token, "&redirectUrl=", strAddPath);

                }
                else
                {
                    fURLParam = string.Concat(fBaseURL, "/LoginExt?t=", fTokendot, "&u=", Uri.EscapeDataString(fUsername), "&d=", strTimestamp, "&token=", token);
 
                }

                // On Unix, xdg-open receives the URL wrapped in quotes so it stays one argument
                // despite the & separators.
                if (Environment.OSVersion.Platform == PlatformID.Unix) Process.Start("xdg-open", "\"" + fURLParam + "\""); else Process.Start(fURLParam);

            }
            catch (Exception ae)
            {
                Interaction.MsgBox(ae.Message + " in LoginSilente", MsgBoxStyle.Exclamation);
            }
        }
        private static String GeneraToken(String Login, String Password)
        {
            String fURLToken = (System.Configuration.ConfigurationManager.AppSettings["PortalURL"] ?? "https://suite.portal.example") + "/token";

            String fTokenVal = string.Empty;


            try
            {
                HttpWebRequest myHttpWebRequest = (HttpWebRequest)HttpWebRequest.Create(fURLToken);
                myHttpWebRequest.Method = "POST";
                myHttpWebRequest.ContentType = "application/x-www-form-urlencoded";
                myHttpWebRequest.CookieContainer = new CookieContainer();

                // EscapeDataString keeps an & or = inside a password from splitting the form
                // fields.
                string postData = "grant_type=password&userName=" + Uri.EscapeDataString(Login) + "&password=" + Uri.EscapeDataString(Password);
                byte[] data = Encoding.UTF8.GetBytes(postData);
                myHttpWebRequest.ContentLength = data.Length;
                myHttpWebRequest.GetRequestStream().Write(data, 0, data.Length);

                HttpWebResponse myHttpWebResponse = (HttpWebResponse)myHttpWebRequest.GetResponse();
                Encoding enc = Encoding.GetEncoding(myHttpWebResponse.CharacterSet);
                // The body is parsed as JSON and its access_token property read through late
                // binding.
                fTokenVal = Conversions.ToString(NewLateBinding.LateGet(RuntimeHelpers.GetObjectValue(JsonConvert.DeserializeObject(new StreamReader(myHttpWebResponse.GetResponseStream(), enc).ReadToEnd())), null, "SelectToken", new object[1] { "access_token" }, null, null, null));


            }


            catch (Exception)
            {

            }
            // Any failure leaves the empty string, and the caller still builds and opens the URL
            // with it.
            return fTokenVal;


        }
        private static String CalculateMD5Hash(String strInput)
        {
            String strRetVal = default(String);
            try
            {
                MD5 md5 = MD5.Create();
                // Encoding.ASCII turns non-ASCII characters into '?' before hashing.
                byte[] inputBytes = Encoding.ASCII.GetBytes(strInput);
                byte[] hash = md5.ComputeHash(inputBytes);

                // Convert the byte array to hexadecimal string
                StringBuilder sb = new StringBuilder();
                // "x2" gives two lowercase hex digits per byte, so the 16-byte digest becomes 32
                // characters.
                foreach (byte t in hash)
                    sb.Append(t.ToString("x2"));
                strRetVal = sb.ToString();
            }
            catch(Exception ae)
            {
                Interaction.MsgBox(ae.Message + " in CalculateMD5Hash", MsgBoxStyle.Exclamation);

            }
            // If hashing threw, this is null.
            return strRetVal;
        }
    }
}
