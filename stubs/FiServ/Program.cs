// Stands in for FiServ.exe, the vendor's local server that the ElcomTcp driver (part 037) talks to
// over TCP: UTF-8 messages ending in NUL; "PING" is answered "PONG", "EXIT" ends the server, every
// other message is one XML request <Request><Command>..</Command>..</Request> answered by
// <Response> echoing <Command> with the <Code> (0 = done) and the values asked for. Arguments:
// TCP port, COM port (as the driver starts it). Listens on 127.0.0.1 only.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace FiServStandIn
{
    static class Program
    {
        static readonly Printer printer = new Printer();
        static int nextConnection;

        static int Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 3000;
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                int id = Interlocked.Increment(ref nextConnection);
                new Thread(() => Serve(client, id)) { IsBackground = true }.Start();
            }
        }

        static void Serve(TcpClient client, int id)
        {
            using (client)
            {
                NetworkStream stream = client.GetStream();
                var message = new List<byte>();
                var buffer = new byte[8192];
                try
                {
                    while (true)
                    {
                        int n = stream.Read(buffer, 0, buffer.Length);
                        if (n <= 0) break;
                        for (int i = 0; i < n; i++)
                        {
                            if (buffer[i] != 0) { message.Add(buffer[i]); continue; }
                            string text = Encoding.UTF8.GetString(message.ToArray());
                            message.Clear();
                            string answer;
                            if (text == "EXIT") Environment.Exit(0);
                            if (text == "PING") answer = "PONG";
                            else lock (printer) answer = printer.Handle(id, text);
                            byte[] reply = Encoding.UTF8.GetBytes(answer + "\0");
                            stream.Write(reply, 0, reply.Length);
                        }
                    }
                }
                catch (IOException) { }
                lock (printer) printer.Disconnected(id);
            }
        }
    }
}
