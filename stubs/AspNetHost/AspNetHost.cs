// Stands in for IIS, the host program of the web services 044 EcoSunRAS and 045 NetBizRAS (System.Web-hosted
// ASP.NET Web API 2 applications): it serves one application folder (Global.asax, web.config, bin/) over HTTP on
// 127.0.0.1 through System.Web's own hosting, ApplicationHost and HttpRuntime, with a worker request over an
// HttpListener. Usage: mono AspNetHost.exe <application folder> <port>; it prints "listening <url>" once it answers.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Threading;
using System.Web;
using System.Web.Hosting;

namespace AspNetHostStandIn
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            if (args.Length < 2) { Console.Error.WriteLine("usage: AspNetHost <application folder> <port>"); return 2; }
            string dir = Path.GetFullPath(args[0]);
            // The application's domain loads the host type from the application's bin folder.
            string self = typeof(Program).Assembly.Location;
            Directory.CreateDirectory(Path.Combine(dir, "bin"));
            File.Copy(self, Path.Combine(dir, "bin", Path.GetFileName(self)), true);
            var host = (Host)ApplicationHost.CreateApplicationHost(typeof(Host), "/", dir);
            Console.WriteLine("listening " + host.Start(int.Parse(args[1])));
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }
    }

    /// <summary>Lives in the application's domain; hands every request the listener takes to HttpRuntime.</summary>
    public sealed class Host : MarshalByRefObject
    {
        HttpListener listener;

        public override object InitializeLifetimeService() { return null; }

        public string Start(int port)
        {
            string url = "http://127.0.0.1:" + port + "/";
            listener = new HttpListener();
            listener.Prefixes.Add(url);
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    HttpListenerContext context;
                    try { context = listener.GetContext(); } catch (HttpListenerException) { return; }
                    ThreadPool.QueueUserWorkItem(_ => HttpRuntime.ProcessRequest(new ListenerWorkerRequest(context)));
                }
            }) { IsBackground = true }.Start();
            return url;
        }
    }

    /// <summary>One request of the listener as System.Web reads it; the answer is kept and sent at the end.</summary>
    sealed class ListenerWorkerRequest : SimpleWorkerRequest
    {
        readonly HttpListenerContext context;
        readonly byte[] body;
        readonly MemoryStream answer = new MemoryStream();

        public ListenerWorkerRequest(HttpListenerContext context)
            : base(context.Request.Url.AbsolutePath.TrimStart('/'), context.Request.Url.Query.TrimStart('?'), TextWriter.Null)
        {
            this.context = context;
            var read = new MemoryStream();
            if (context.Request.HasEntityBody) context.Request.InputStream.CopyTo(read);
            body = read.ToArray();
        }

        public override string GetHttpVerbName() { return context.Request.HttpMethod; }
        // The whole path is the file's (SimpleWorkerRequest would take a page in a subfolder, /Forms/Login.aspx, for
        // the folder /Forms with the path info /Login.aspx).
        public override string GetUriPath() { return context.Request.Url.AbsolutePath; }
        public override string GetFilePath() { return context.Request.Url.AbsolutePath; }
        public override string GetPathInfo() { return ""; }
        public override string GetFilePathTranslated() { return Path.Combine(HttpRuntime.AppDomainAppPath, context.Request.Url.AbsolutePath.TrimStart('/').Replace('/', Path.DirectorySeparatorChar)); }
        public override string GetRawUrl() { return context.Request.RawUrl; }
        public override string GetRemoteAddress() { return context.Request.RemoteEndPoint.Address.ToString(); }
        public override int GetRemotePort() { return context.Request.RemoteEndPoint.Port; }
        public override int GetLocalPort() { return context.Request.LocalEndPoint.Port; }
        public override string GetKnownRequestHeader(int index) { return context.Request.Headers[GetKnownRequestHeaderName(index)]; }
        public override string GetUnknownRequestHeader(string name) { return context.Request.Headers[name]; }

        public override string[][] GetUnknownRequestHeaders()
        {
            var headers = new List<string[]>();
            foreach (string name in context.Request.Headers.AllKeys)
                if (GetKnownRequestHeaderIndex(name) < 0) headers.Add(new[] { name, context.Request.Headers[name] });
            return headers.ToArray();
        }

        public override byte[] GetPreloadedEntityBody() { return body; }
        public override bool IsEntireEntityBodyIsPreloaded() { return true; }
        public override int ReadEntityBody(byte[] buffer, int size) { return 0; }

        public override void SendStatus(int statusCode, string statusDescription)
        {
            context.Response.StatusCode = statusCode;
            context.Response.StatusDescription = statusDescription;
        }

        public override void SendKnownResponseHeader(int index, string value) { SendUnknownResponseHeader(GetKnownResponseHeaderName(index), value); }

        public override void SendUnknownResponseHeader(string name, string value)
        {
            // The listener writes the length and the framing itself, from the answer kept.
            if (name == "Content-Length" || name == "Transfer-Encoding" || name == "Connection" || name == "Keep-Alive") return;
            if (name == "Content-Type") context.Response.ContentType = value;
            else context.Response.AppendHeader(name, value);
        }

        public override void SendResponseFromMemory(byte[] data, int length) { answer.Write(data, 0, length); }

        public override void SendResponseFromFile(string filename, long offset, long length)
        {
            using (var file = File.OpenRead(filename)) Copy(file, offset, length);
        }

        public override void SendResponseFromFile(IntPtr handle, long offset, long length)
        {
            using (var file = new FileStream(new Microsoft.Win32.SafeHandles.SafeFileHandle(handle, false), FileAccess.Read)) Copy(file, offset, length);
        }

        void Copy(Stream file, long offset, long length)
        {
            file.Seek(offset, SeekOrigin.Begin);
            var buffer = new byte[length >= 0 ? length : file.Length - offset];
            answer.Write(buffer, 0, file.Read(buffer, 0, buffer.Length));
        }

        public override void FlushResponse(bool finalFlush) { }

        public override void EndOfRequest()
        {
            context.Response.ContentLength64 = answer.Length;
            answer.WriteTo(context.Response.OutputStream);
            context.Response.Close();
        }
    }
}
