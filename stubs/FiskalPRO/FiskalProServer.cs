// Stands in for the FiskalPRO cash register's LAN port (TCP 6090 on the device): listens on
// 127.0.0.1 (a free port unless one is given), reads the frames the driver sends
// (01 01 lenHi lenLo, cp1250 text, XOR LRC of the text), hands each command to FiskalProRegister
// and answers with lenHi lenLo, the payload and its XOR LRC.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace FiskalPRO.StandIn
{
    public sealed class FiskalProServer : IDisposable
    {
        private readonly TcpListener listener;
        private readonly List<TcpClient> clients = new List<TcpClient>();
        private volatile bool stopped;

        public FiskalProRegister Register { get; }

        public int Port { get; }

        public FiskalProServer(FiskalProRegister register = null, int port = 0)
        {
            Register = register ?? new FiskalProRegister();
            listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Port = ((IPEndPoint)listener.LocalEndpoint).Port;
            new Thread(AcceptLoop) { IsBackground = true, Name = "FiskalPRO stand-in" }.Start();
        }

        private void AcceptLoop()
        {
            while (!stopped)
            {
                TcpClient client;
                try { client = listener.AcceptTcpClient(); }
                catch { return; }
                lock (clients) clients.Add(client);
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        private void Serve(TcpClient client)
        {
            Encoding cp1250 = Encoding.GetEncoding(1250);
            try
            {
                using (client)
                using (NetworkStream stream = client.GetStream())
                {
                    while (!stopped)
                    {
                        byte[] head = ReadExactly(stream, 4);
                        if (head == null) return;
                        if (head[0] != 1 || head[1] != 1) return;
                        byte[] body = ReadExactly(stream, head[2] * 256 + head[3]);
                        byte[] lrc = body == null ? null : ReadExactly(stream, 1);
                        if (lrc == null) return;
                        // A damaged frame is answered with code 4 (communication error).
                        byte[] reply = lrc[0] == Lrc(body)
                            ? Register.Execute(cp1250.GetString(body))
                            : new byte[] { 4 };
                        using (MemoryStream frame = new MemoryStream())
                        {
                            frame.WriteByte((byte)(reply.Length / 256));
                            frame.WriteByte((byte)(reply.Length % 256));
                            frame.Write(reply, 0, reply.Length);
                            frame.WriteByte(Lrc(reply));
                            byte[] bytes = frame.ToArray();
                            stream.Write(bytes, 0, bytes.Length);
                        }
                    }
                }
            }
            catch (IOException) { }
            catch (ObjectDisposedException) { }
            finally
            {
                lock (clients) clients.Remove(client);
            }
        }

        private static byte[] ReadExactly(Stream stream, int count)
        {
            byte[] buffer = new byte[count];
            int read = 0;
            while (read < count)
            {
                int n = stream.Read(buffer, read, count - read);
                if (n <= 0) return null;
                read += n;
            }
            return buffer;
        }

        private static byte Lrc(byte[] bytes)
        {
            byte lrc = 0;
            foreach (byte b in bytes) lrc ^= b;
            return lrc;
        }

        public void Dispose()
        {
            stopped = true;
            listener.Stop();
            lock (clients)
            {
                foreach (TcpClient c in clients) c.Close();
                clients.Clear();
            }
        }
    }
}
