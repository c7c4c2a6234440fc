// Stands in for the EFox fiscal printer on its LAN port, as the vendor libraries EFoxComm.dll and
// eKasaEFoxComm.dll reach it (here through libEFoxComm.so / libeKasaEFoxComm.so, efoxcomm.c):
// each library call arrives as fields separated by 0x1F ending in NUL and is answered with
// "code 0x1F response" and NUL. Arguments: TCP port, "efox" (classic EFox) or "ekasa" (eKasa
// EFox). Listens on 127.0.0.1 only; the tests start it on a free port.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace EFoxPrinterStandIn
{
    static class Program
    {
        static int Main(string[] args)
        {
            var printer = new Printer(args.Length > 1 && args[1] == "ekasa");
            var listener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
            listener.Start();
            Console.WriteLine("ready");
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                new Thread(() => Serve(client, printer)) { IsBackground = true }.Start();
            }
        }

        static void Serve(TcpClient client, Printer printer)
        {
            using (client)
            {
                NetworkStream stream = client.GetStream();
                var message = new List<byte>();
                var buffer = new byte[8192];
                Encoding ansi = Encoding.UTF8; // Mono passes LPStr strings as UTF-8
                try
                {
                    while (true)
                    {
                        int n = stream.Read(buffer, 0, buffer.Length);
                        if (n <= 0) break;
                        for (int i = 0; i < n; i++)
                        {
                            if (buffer[i] != 0) { message.Add(buffer[i]); continue; }
                            string[] fields = ansi.GetString(message.ToArray()).Split('\x1f');
                            message.Clear();
                            string response;
                            int code;
                            lock (printer) code = printer.Call(fields, out response);
                            byte[] reply = ansi.GetBytes(code + "\x1f" + response + "\0");
                            stream.Write(reply, 0, reply.Length);
                        }
                    }
                }
                catch (IOException) { }
            }
        }
    }
}
