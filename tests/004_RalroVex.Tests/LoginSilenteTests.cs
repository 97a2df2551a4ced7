// Tests of 004_RalroVex's silent portal login against the token-service stand-in (stubs/Web TokenService).
// The program runs as it is started (mono RalroVex.exe "user;password;startPath") from a copy whose
// RalroVex.exe.config points PortalURL at the stand-in; a fake xdg-open first on PATH writes down the address
// the program hands to the browser.
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Security.Cryptography;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using Newtonsoft.Json.Linq;
using Stubs.Web;
using Xunit;

namespace RalroVex.Tests
{
    /// <summary>
    /// Each test drives the real program from outside: a TokenService on a free loopback port, a
    /// temporary copy of RalroVex.exe whose config points PortalURL at it, and a shell script named
    /// xdg-open, first on PATH, that records the address the program opens. The expected address is
    /// rebuilt here from the same inputs and compared whole, except for d, which is read back.
    /// </summary>
    public class LoginSilenteTests
    {
        /// <summary>
        /// The tests expect the signature t to be the lowercase hex MD5 of this key followed by the
        /// user name, the token and d, so it has to equal the key the program signs with.
        /// </summary>
        private const string PrivateKey = "<PRIVATE_KEY>"; // the placeholder that Module1 holds

        [Fact]
        public void Login_OpensPortalAddressSignedWithTheStandInToken()
        {
            using (var service = new TokenService())
            {
                string portal = StartStandIn(service);
                // The token is fetched directly first: TokenService derives it from the SHA-256 of
                // "user:password", so the program's own request for the same pair gets the same
                // value. The @ in the user name is form-encoded as %40.
                string token = JObject.Parse(new WebClient().UploadString(portal + "/token",
                    "grant_type=password&userName=m.rossi%40studio&password=pw"))["access_token"].ToString();

                // The single argument is "user;password;startPath".
                string opened = RunRalroVex("m.rossi@studio;pw;Cedolini/Elenco", portal);

                // d cannot be predicted by the test, so its twelve digits are taken from the
                // opened address; everything else is checked exactly, including u encoded as %40
                // and redirectUrl built as %2f plus the start path.
                string d = Regex.Match(opened, "&d=([0-9]{12})&").Groups[1].Value;
                Assert.Equal(portal + "/LoginExt?t=" + Md5(PrivateKey + "m.rossi@studio" + token + d) + "&u=m.rossi%40studio&d=" + d +
                    "&token=" + token + "&redirectUrl=%2fCedolini/Elenco", opened);
            }
        }

        [Fact]
        public void RefusedLogin_OpensPortalWithAnEmptyToken()
        {
            // The stand-in answers 400 to an empty password; GeneraToken then gives an empty token and the
            // program still opens the portal, which refuses the sign-in on its own page.
            using (var service = new TokenService())
            {
                string portal = StartStandIn(service);

                // An empty password and an empty start path; TokenService answers 400
                // invalid_grant because the password is empty.
                string opened = RunRalroVex("mario;;", portal);

                string d = Regex.Match(opened, "&d=([0-9]{12})&").Groups[1].Value;
                // With no token the signature covers only key, user and d, and the address ends at
                // an empty token= with no redirectUrl.
                Assert.Equal(portal + "/LoginExt?t=" + Md5(PrivateKey + "mario" + d) + "&u=mario&d=" + d + "&token=", opened);
            }
        }

        [Fact]
        public void ArgumentWithoutStartPath_ShowsTheErrorInAMessageBox()
        {
            // LoginSilente is called in-process through reflection with a two-item array instead
            // of one "user;password;startPath" string.
            MethodInfo loginSilente = Type.GetType("RalroVex.Module1, RalroVex").GetMethod("LoginSilente");
            string shown = null;
            // The message box is modal and blocks the call, so the call runs on its own thread,
            // where a WinForms timer ticking every 100 ms inside the box's message loop reads the
            // text and closes the box.
            var thread = new Thread(() =>
            {
                var timer = new System.Windows.Forms.Timer { Interval = 100 };
                timer.Tick += (s, e) =>
                {
                    // No form is open yet: wait for the next tick.
                    if (Application.OpenForms.Count == 0) return;
                    Form box = Application.OpenForms[0];
                    // Stopping first keeps a later tick from acting on the box after it is closed.
                    timer.Stop();
                    // The text is read through reflection from the box's non-public instance field
                    // msgbox_text.
                    shown = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
                    box.Close();
                };
                timer.Start();
                loginSilente.Invoke(null, new object[] { new[] { "mario", "pw" } });
                timer.Dispose();
            });
            // WinForms needs a single-threaded apartment.
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
            // If the thread has not ended within 30 s, the box stayed open and LoginSilente never
            // returned.
            Assert.True(thread.Join(30000), "the message box was not closed");

            Assert.Equal("Index was outside the bounds of the array. in LoginSilente", shown);
        }

        private static string StartStandIn(TokenService service)
        {
            // Port 0 lets the system pick a free port. The listener is stopped at once, and the
            // port is handed to the service.
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            int port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            service.Start(port);
            return "http://127.0.0.1:" + port;
        }

        // Runs a copy of RalroVex.exe with PortalURL = portal and returns the address given to xdg-open.
        private static string RunRalroVex(string argument, string portal)
        {
            // The directory of the TokenService assembly is used as the folder that holds
            // RalroVex.exe and Newtonsoft.Json.dll.
            string bin = Path.GetDirectoryName(new Uri(typeof(TokenService).Assembly.CodeBase).LocalPath);
            // A new directory per run keeps the config and the recorded address of separate runs
            // apart.
            string dir = Path.Combine(Path.GetTempPath(), "ralrovex-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            try
            {
                foreach (string file in new[] { "RalroVex.exe", "Newtonsoft.Json.dll" })
                    File.Copy(Path.Combine(bin, file), Path.Combine(dir, file));
                File.WriteAllText(Path.Combine(dir, "RalroVex.exe.config"),
                    "<configuration><appSettings><add key=\"PortalURL\" value=\"" + portal + "\" /></appSettings></configuration>");
                string opened = Path.Combine(dir, "opened");
                string xdgOpen = Path.Combine(dir, "xdg-open");
                // The script writes its first argument to a .tmp file and then renames it, so the
                // polling loop below never reads a half-written address.
                File.WriteAllText(xdgOpen, "#!/bin/sh\nprintf '%s' \"$1\" > '" + opened + ".tmp' && mv '" + opened + ".tmp' '" + opened + "'\n");
                Process.Start("chmod", "+x '" + xdgOpen + "'").WaitForExit();

                var start = new ProcessStartInfo("mono", "RalroVex.exe \"" + argument + "\"")
                {
                    WorkingDirectory = dir,
                    UseShellExecute = false
                };
                // Putting dir first on PATH makes the program find this xdg-open before any system
                // one.
                start.EnvironmentVariables["PATH"] = dir + ":" + Environment.GetEnvironmentVariable("PATH");
                // MONO_IOMAP=all makes Mono ignore differences in letter case and in backslashes
                // within file paths.
                start.EnvironmentVariables["MONO_IOMAP"] = "all";
                using (Process program = Process.Start(start))
                {
                    // A program stuck, for example on a message box, is killed after 60 s and the
                    // test fails.
                    if (!program.WaitForExit(60000))
                    {
                        program.Kill();
                        Assert.Fail("RalroVex did not end (a message box left open?)");
                    }
                }
                // The browser launch can finish after the program has exited, so the test waits up
                // to 100 × 100 ms = 10 s for the file.
                for (int i = 0; i < 100 && !File.Exists(opened); i++) Thread.Sleep(100);
                Assert.True(File.Exists(opened), "no browser was started");
                return File.ReadAllText(opened);
            }
            finally
            {
                // The copy is removed even when an assertion above has failed.
                Directory.Delete(dir, true);
            }
        }

        /// <summary>
        /// Lowercase two-digit hex of the MD5 of the ASCII bytes, the form expected for t; any
        /// non-ASCII character is encoded as '?'.
        /// </summary>
        private static string Md5(string text)
        {
            var sb = new StringBuilder();
            foreach (byte b in MD5.Create().ComputeHash(Encoding.ASCII.GetBytes(text))) sb.Append(b.ToString("x2"));
            return sb.ToString();
        }
    }
}
