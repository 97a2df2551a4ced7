// stubs/Web: an SMTP sink on 127.0.0.1:PORT for the mail the suite sends (005 clsInviaMail); not a mail server.
// It answers the plain SMTP dialogue (no TLS, no AUTH), keeps each message as it came, headers and body, in
// smtp/N.eml under the current folder, and delivers nothing. One connection at a time.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Stubs.Web
{
    public class SmtpService : IDisposable
    {
        private TcpListener listener;
        private int count;

        public void Start(int port)
        {
            listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            var thread = new Thread(Loop) { IsBackground = true, Name = "SmtpService" };
            thread.Start();
        }

        private void Loop()
        {
            while (true)
            {
                TcpClient client;
                try { client = listener.AcceptTcpClient(); }
                catch (Exception) { return; }
                try { using (client) Session(client.GetStream()); }
                catch (Exception ex) { Console.Error.WriteLine("smtp: " + ex.Message); }
            }
        }

        private void Session(NetworkStream stream)
        {
            var reader = new StreamReader(stream, Encoding.ASCII);
            var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
            writer.WriteLine("220 127.0.0.1 SMTP sink");
            string line;
            while ((line = reader.ReadLine()) != null)
            {
                string verb = line.Length >= 4 ? line.Substring(0, 4).ToUpperInvariant() : line.ToUpperInvariant();
                switch (verb)
                {
                    case "EHLO":
                    case "HELO": writer.WriteLine("250 127.0.0.1"); break;
                    // MAIL, RCPT and DATA are accepted in any order and with any address, whereas
                    // an SMTP server following RFC 5321 answers 503 to a command out of sequence.
                    case "MAIL":
                    case "RCPT":
                    case "RSET":
                    case "NOOP": writer.WriteLine("250 OK"); break;
                    case "DATA":
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                        var message = new StringBuilder();
                        while ((line = reader.ReadLine()) != null && line != ".")
                            message.Append(line.StartsWith("..") ? line.Substring(1) : line).Append("\r\n");
                        Directory.CreateDirectory("smtp");
                        string file = Path.Combine("smtp", Interlocked.Increment(ref count) + ".eml");
                        File.WriteAllText(file, message.ToString());
                        Console.WriteLine("smtp: message kept in " + file);
                        writer.WriteLine("250 OK");
                        break;
                    case "QUIT": writer.WriteLine("221 Bye"); return;
                    default: writer.WriteLine("502 Command not implemented"); break;
                }
            }
        }

        public void Dispose()
        {
            if (listener != null) listener.Stop();
        }
    }
}
