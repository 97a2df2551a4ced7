// stubs/Web: stand-ins on loopback (127.0.0.1) for the remote services the suite calls; not the real servers.
// Start:  mono Web.exe SERVICE=PORT [SERVICE=PORT ...]     e.g.  mono Web.exe token=5080
// Services:
//   token  the portal's token service and login page (004_RalroVex), TokenService.cs
//   revisioni  the revisions/licence SOAP service (019, 027): always refuses, WSRevisioniService.cs;
//              019's setting names http://127.0.0.1:8085/WSRevisioni/Service.asmx, so: revisioni=8085
//   fic    the FattureInCloud REST API v2 (016, 011), FattureInCloudService.cs; fic=PORT:TOKEN takes the API token
//          that it accepts (default "token")
//   smtp   an SMTP sink: each message is kept in smtp/N.eml under the current folder (005), SmtpService.cs
// It runs until it is stopped (Ctrl+C).
using System;
using System.Threading;

namespace Stubs.Web
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length == 0)
            {
                Console.Error.WriteLine("usage: Web.exe SERVICE=PORT [SERVICE=PORT ...]   services: token, smtp, revisioni, fic (fic=PORT:TOKEN)");
                return 2;
            }
            foreach (string arg in args)
            {
                string[] p = arg.Split('=');
                string[] v = p.Length == 2 ? p[1].Split(new[] { ':' }, 2) : p;
                int port;
                if (p.Length != 2 || !int.TryParse(v[0], out port))
                {
                    Console.Error.WriteLine("bad argument: " + arg);
                    return 2;
                }
                switch (p[0].ToLowerInvariant())
                {
                    case "token": new TokenService().Start(port); break;
                    case "smtp": new SmtpService().Start(port); break;
                    case "revisioni": new WSRevisioniService().Start(port); break;
                    case "fic": new FattureInCloudService(v.Length > 1 ? v[1] : null).Start(port); break;
                    default: Console.Error.WriteLine("unknown service: " + p[0]); return 2;
                }
                Console.WriteLine(p[0] + " service on 127.0.0.1:" + port);
            }
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }
    }
}
