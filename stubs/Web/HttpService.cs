// stubs/Web: base of the HTTP stand-ins: an HttpListener on http://127.0.0.1:PORT/ that hands each request
// to the service's Handle method, one request at a time. Not part of the suite.
using System;
using System.Net;
using System.Text;
using System.Threading;

namespace Stubs.Web
{
    public abstract class HttpService : IDisposable
    {
        private HttpListener listener;

        public void Start(int port)
        {
            listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            var thread = new Thread(Loop) { IsBackground = true, Name = GetType().Name };
            thread.Start();
        }

        private void Loop()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (Exception) { return; }
                try { Handle(ctx.Request, ctx.Response); }
                catch (Exception ex) { Reply(ctx.Response, 500, "text/plain", ex.Message); }
            }
        }

        protected abstract void Handle(HttpListenerRequest request, HttpListenerResponse response);

        protected static void Reply(HttpListenerResponse response, int status, string contentType, string body)
        {
            byte[] data = Encoding.UTF8.GetBytes(body);
            response.StatusCode = status;
            response.ContentType = contentType + "; charset=utf-8";
            response.ContentLength64 = data.Length;
            response.OutputStream.Write(data, 0, data.Length);
            response.Close();
        }

        public void Dispose()
        {
            if (listener != null && listener.IsListening) listener.Close();
        }
    }
}
