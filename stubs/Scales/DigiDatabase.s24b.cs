// Stands in for the SQL Server database of DIGI scales that 014 VahyDigiDSP800 reads (SqlClient over TDS 7.4 on
// 127.0.0.1 at a free port, without encryption): it keeps the packs the scales weighed (PackData: PackDataID,
// Machine_Number, PLU_Number, WeightNet in kg) and the scales (Machines: Machine_Number, IPAddress, MachineName). It
// takes log-ins of its one user and password, and answers a query for the newest packs of one machine:
// SELECT TOP n <alias.column, ...> FROM [db].[dbo].[PackData] a LEFT JOIN [dbo].Machines b ON ... WHERE
// a.Machine_Number = @p ORDER BY a.PackDataID DESC. Other statements are refused with an error.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace ScalesStandIn
{
    public sealed class DigiDatabase : IDisposable
    {
        sealed class Pack { public int Id, Machine, Plu; public decimal WeightNet; }
        sealed class Machine { public int Number; public string IPAddress, Name; }

        readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
        readonly List<Pack> packs = new List<Pack>();
        readonly List<Machine> machines = new List<Machine>();
        public string Database { get; }
        public string User { get; }
        public string Password { get; }
        public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;
        /// <summary>The statements the database was asked to run.</summary>
        public List<string> Statements { get; } = new List<string>();

        public DigiDatabase(string database, string user, string password)
        {
            Database = database; User = user; Password = password;
            listener.Start();
            new Thread(Accept) { IsBackground = true, Name = "DigiDatabase" }.Start();
        }

        public void AddMachine(int number, string ipAddress, string name)
        {
            lock (machines) machines.Add(new Machine { Number = number, IPAddress = ipAddress, Name = name });
        }

        /// <summary>A pack the scale weighed (the next PackDataID).</summary>
        public void AddPack(int machine, int plu, decimal weightNet)
        {
            lock (packs) packs.Add(new Pack { Id = packs.Count + 1, Machine = machine, Plu = plu, WeightNet = weightNet });
        }

        void Accept()
        {
            while (true)
            {
                TcpClient c;
                try { c = listener.AcceptTcpClient(); } catch { return; }
                new Thread(() => Serve(c)) { IsBackground = true }.Start();
            }
        }

        static byte[] ReadMessage(Stream s, out byte type)
        {
            var msg = new MemoryStream();
            var h = new byte[8];
            type = 0;
            while (true)
            {
                if (!ReadFull(s, h, 8)) return null;
                type = h[0];
                int len = (h[2] << 8) | h[3];
                var b = new byte[len - 8];
                if (!ReadFull(s, b, b.Length)) return null;
                msg.Write(b, 0, b.Length);
                if ((h[1] & 1) != 0) return msg.ToArray();
            }
        }

        static bool ReadFull(Stream s, byte[] b, int n)
        {
            int r = 0;
            while (r < n) { int k = s.Read(b, r, n - r); if (k <= 0) return false; r += k; }
            return true;
        }

        static void Send(Stream s, byte type, byte[] data)
        {
            int off = 0, id = 1;
            do
            {
                int n = Math.Min(4088, data.Length - off);
                var h = new byte[] { type, (byte)(off + n == data.Length ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 0, (byte)id++, 0 };
                s.Write(h, 0, 8);
                s.Write(data, off, n);
                off += n;
            } while (off < data.Length);
            s.Flush();
        }

        void Serve(TcpClient c)
        {
            using (c)
            using (var s = c.GetStream())
            {
                try
                {
                    byte type;
                    byte[] m;
                    while ((m = ReadMessage(s, out type)) != null)
                    {
                        // Anything besides pre-login, login, RPC and SQL batch, an attention
                        // packet included, gets a plain DONE with status 0; SQL Server
                        // acknowledges an attention with a DONE carrying the attention bit (0x20),
                        // so a client that cancels a command is not answered as it expects.
                        if (type == 0x12) Send(s, 4, PreLogin());
                        else if (type == 0x10) Send(s, 4, Login(m));
                        else if (type == 0x03) Send(s, 4, Rpc(m));
                        else if (type == 0x01) Send(s, 4, Batch(m));
                        else Send(s, 4, Done(0xFD, 0, 0));
                    }
                }
                catch (IOException) { }
            }
        }

        static byte[] PreLogin()
        {
            // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator.
            var o = new MemoryStream();
            byte[][] vals = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[4], new byte[] { 0 } };
            int off = vals.Length * 5 + 1;
            for (int i = 0; i < vals.Length; i++) { o.WriteByte((byte)i); o.WriteByte((byte)(off >> 8)); o.WriteByte((byte)off); o.WriteByte(0); o.WriteByte((byte)vals[i].Length); off += vals[i].Length; }
            o.WriteByte(0xFF);
            foreach (var v in vals) o.Write(v, 0, v.Length);
            return o.ToArray();
        }

        static string LoginText(byte[] m, int at, bool password)
        {
            int off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2) * 2;
            var b = new byte[len];
            Array.Copy(m, off, b, 0, len);
            // The password travels with each byte's halves swapped and XORed with 0xA5 (the protocol's own scrambling).
            if (password) for (int i = 0; i < b.Length; i++) { int x = b[i] ^ 0xA5; b[i] = (byte)(((x & 0x0F) << 4) | (x >> 4)); }
            return Encoding.Unicode.GetString(b);
        }

        byte[] Login(byte[] m)
        {
            string user = LoginText(m, 40, false), password = LoginText(m, 44, true), db = LoginText(m, 68, false);
            var o = new BinaryWriter(new MemoryStream(), Encoding.Unicode);
            // Only SQL authentication with the one stored user is accepted: an integrated (SSPI)
            // login sends no user name, so user is empty and the login fails with 18456, where SQL
            // Server would try Windows authentication.
            if (user != User || password != Password)
                return Error(o, 18456, 14, "Login failed for user '" + user + "'.");
            if (db.Length > 0 && !string.Equals(db, Database, StringComparison.OrdinalIgnoreCase))
                return Error(o, 4060, 11, "Cannot open database \"" + db + "\" requested by the login.");
            EnvChange(o, 1, Database, "master");
            // The default collation (SQL_Latin1_General_CP1_CI_AS).
            o.Write((byte)0xE3); o.Write((ushort)8); o.Write((byte)7); o.Write((byte)5); o.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); o.Write((byte)0);
            EnvChange(o, 4, "4096", "4096");
            var name = Encoding.Unicode.GetBytes("DigiDatabase");
            o.Write((byte)0xAD); o.Write((ushort)(1 + 4 + 1 + name.Length + 4));
            o.Write((byte)1); o.Write(new byte[] { 0x74, 0, 0, 4 });
            o.Write((byte)(name.Length / 2)); o.Write(name); o.Write(new byte[] { 15, 0, 0x07, 0xD0 });
            o.Write(Done(0xFD, 0, 0));
            return ((MemoryStream)o.BaseStream).ToArray();
        }

        static void EnvChange(BinaryWriter o, byte type, string nova, string stara)
        {
            var n = Encoding.Unicode.GetBytes(nova); var s = Encoding.Unicode.GetBytes(stara);
            o.Write((byte)0xE3); o.Write((ushort)(3 + n.Length + s.Length));
            o.Write(type); o.Write((byte)nova.Length); o.Write(n); o.Write((byte)stara.Length); o.Write(s);
        }

        static byte[] Done(byte token, ushort status, long rows)
        {
            var o = new BinaryWriter(new MemoryStream());
            o.Write(token); o.Write(status); o.Write((ushort)0); o.Write(rows);
            return ((MemoryStream)o.BaseStream).ToArray();
        }

        static byte[] Error(BinaryWriter o, int number, byte severity, string text)
        {
            var t = Encoding.Unicode.GetBytes(text); var srv = Encoding.Unicode.GetBytes("DigiDatabase");
            o.Write((byte)0xAA); o.Write((ushort)(4 + 1 + 1 + 2 + t.Length + 1 + srv.Length + 1 + 4));
            o.Write(number); o.Write((byte)1); o.Write(severity);
            o.Write((ushort)text.Length); o.Write(t); o.Write((byte)(srv.Length / 2)); o.Write(srv); o.Write((byte)0); o.Write(1);
            o.Write(Done(0xFD, 2, 0));
            return ((MemoryStream)o.BaseStream).ToArray();
        }

        byte[] Batch(byte[] m)
        {
            int skip = BitConverter.ToInt32(m, 0);
            return Query(Encoding.Unicode.GetString(m, skip, m.Length - skip), new Dictionary<string, object>(), false);
        }

        byte[] Rpc(byte[] m)
        {
            var r = new BinaryReader(new MemoryStream(m), Encoding.Unicode);
            r.BaseStream.Position = r.ReadInt32();
            int nameLen = r.ReadUInt16();
            // A request that names its procedure, or gives any procedure id other than
            // sp_executesql's (10), is refused with 2812, so plain stored-procedure calls that SQL
            // Server would run fail here.
            if (nameLen != 0xFFFF || r.ReadUInt16() != 10)
                return Error(new BinaryWriter(new MemoryStream()), 2812, 16, "Only sp_executesql is served.");
            r.ReadUInt16();
            var values = new List<KeyValuePair<string, object>>();
            while (r.BaseStream.Position < m.Length)
            {
                string name = new string(r.ReadChars(r.ReadByte()));
                r.ReadByte();
                values.Add(new KeyValuePair<string, object>(name, ReadValue(r)));
            }
            var parameters = values.Skip(2).ToDictionary(p => p.Key.TrimStart('@'), p => p.Value, StringComparer.OrdinalIgnoreCase);
            return Query((string)values[0].Value, parameters, true);
        }

        static object ReadValue(BinaryReader r)
        {
            byte type = r.ReadByte();
            switch (type)
            {
                case 0x26: // INTN
                    r.ReadByte();
                    int n = r.ReadByte();
                    return n == 0 ? null : n == 1 ? r.ReadByte() : n == 2 ? r.ReadInt16() : n == 4 ? (object)r.ReadInt32() : r.ReadInt64();
                case 0xE7: case 0xEF: case 0xA7: case 0xAF: // NVARCHAR, NCHAR, VARCHAR, CHAR
                    int max = r.ReadUInt16();
                    r.ReadBytes(5);
                    byte[] b;
                    if (max == 0xFFFF)
                    {
                        if (r.ReadUInt64() == ulong.MaxValue) return null;
                        var plp = new MemoryStream();
                        for (int chunk; (chunk = r.ReadInt32()) != 0;) plp.Write(r.ReadBytes(chunk), 0, chunk);
                        b = plp.ToArray();
                    }
                    else
                    {
                        int len = r.ReadUInt16();
                        if (len == 0xFFFF) return null;
                        b = r.ReadBytes(len);
                    }
                    return type == 0xE7 || type == 0xEF ? Encoding.Unicode.GetString(b) : Encoding.GetEncoding(1252).GetString(b);
                default:
                    // Only integer and character parameters are read; a parameter of any other
                    // type (bit, datetime, decimal and so on) throws an IOException that Serve
                    // catches, closing the connection with no reply, whereas SQL Server accepts
                    // those types.
                    throw new IOException("parameter type 0x" + type.ToString("X2") + " is not served");
            }
        }

        byte[] Query(string sql, Dictionary<string, object> parameters, bool rpc)
        {
            lock (Statements) Statements.Add(sql);
            var o = new BinaryWriter(new MemoryStream(), Encoding.Unicode);
            var q = Regex.Match(sql, @"^\s*SELECT\s+TOP\s+(\d+)\s+(.+?)\s+FROM\s+(?:(?:\[(?<db>(?:[^\]]|\]\])*)\]|(?<db>\w+))\.)?(?:\[?dbo\]?\.)?\[?PackData\]?\s+(\w+)(?:\s+LEFT\s+JOIN\s+(?:\[?dbo\]?\.)?\[?Machines\]?\s+(\w+)\s+ON\s+\w+\.Machine_Number\s*=\s*\w+\.Machine_Number)?\s+WHERE\s+(\w+)\.Machine_Number\s*=\s*@(\w+)\s+ORDER\s+BY\s+(\w+)\.PackDataID\s+DESC\s*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            // Only the one newest-packs query shape is understood; any other statement, even valid
            // SQL, gets error 102, which SQL Server uses for a syntax error.
            if (!q.Success)
                return Error(o, 102, 15, "The statement is not one this stand-in serves.");
            string db = q.Groups["db"].Value.Replace("]]", "]");
            if (q.Groups["db"].Success && !string.Equals(db, Database, StringComparison.OrdinalIgnoreCase))
                return Error(o, 208, 16, "Invalid object name '" + db + ".dbo.PackData'.");
            if (!parameters.TryGetValue(q.Groups[6].Value, out object machineValue))
                return Error(o, 137, 15, "Must declare the scalar variable \"@" + q.Groups[6].Value + "\".");
            string d = q.Groups[3].Value, mAlias = q.Groups[4].Value;
            // The columns of the select list: alias.column of PackData or Machines.
            var columns = q.Groups[2].Value.Split(',').Select(x => x.Trim().Split('.')).ToList();
            List<Pack> rows;
            lock (packs)
            {
                int machineNo;
                rows = packs.Where(p => machineValue != null && int.TryParse(Convert.ToString(machineValue, CultureInfo.InvariantCulture), out machineNo) && p.Machine == machineNo)
                            .OrderByDescending(p => p.Id).Take(int.Parse(q.Groups[1].Value)).ToList();
            }
            o.Write((byte)0x81); o.Write((ushort)columns.Count);
            foreach (var col in columns)
            {
                string c = col.Last();
                bool fromMachines = col.Length > 1 && string.Equals(col[0], mAlias, StringComparison.OrdinalIgnoreCase);
                // An unqualified column passes this check, and names are matched without regard to
                // the table: ipaddress or machinename is filled from Machines even when written
                // with the PackData alias or with no join present, and packdataid is read from
                // PackData under the Machines alias, where SQL Server would refuse such a column
                // as invalid (207).
                if (!fromMachines && col.Length > 1 && !string.Equals(col[0], d, StringComparison.OrdinalIgnoreCase))
                    return Error(new BinaryWriter(new MemoryStream()), 4104, 16, "The multi-part identifier \"" + string.Join(".", col) + "\" could not be bound.");
                o.Write(0); o.Write((ushort)1);
                switch (c.ToLowerInvariant())
                {
                    case "weightnet": o.Write((byte)0x6A); o.Write((byte)9); o.Write((byte)18); o.Write((byte)3); break;
                    case "ipaddress": case "machinename": o.Write((byte)0xE7); o.Write((ushort)200); o.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); break;
                    case "packdataid": case "machine_number": case "plu_number": o.Write((byte)0x26); o.Write((byte)4); break;
                    default: return Error(new BinaryWriter(new MemoryStream()), 207, 16, "Invalid column name '" + c + "'.");
                }
                o.Write((byte)c.Length); o.Write(c.ToCharArray());
            }
            foreach (var p in rows)
            {
                Machine mach;
                lock (machines) mach = machines.FirstOrDefault(x => x.Number == p.Machine);
                o.Write((byte)0xD1);
                foreach (var col in columns)
                {
                    bool fromMachines = col.Length > 1 && string.Equals(col[0], mAlias, StringComparison.OrdinalIgnoreCase);
                    switch (col.Last().ToLowerInvariant())
                    {
                        case "weightnet":
                            o.Write((byte)9); o.Write((byte)(p.WeightNet < 0 ? 0 : 1)); o.Write((long)decimal.Round(Math.Abs(p.WeightNet) * 1000m)); break;
                        case "ipaddress": case "machinename":
                            string t = mach == null ? null : col.Last().ToLowerInvariant() == "ipaddress" ? mach.IPAddress : mach.Name;
                            if (t == null) o.Write((ushort)0xFFFF); else { o.Write((ushort)(t.Length * 2)); o.Write(t.ToCharArray()); }
                            break;
                        default:
                            int? v = col.Last().ToLowerInvariant() == "packdataid" ? p.Id : col.Last().ToLowerInvariant() == "plu_number" ? p.Plu : fromMachines ? mach?.Number : p.Machine;
                            if (v == null) o.Write((byte)0); else { o.Write((byte)4); o.Write(v.Value); }
                            break;
                    }
                }
            }
            if (rpc)
            {
                o.Write(Done(0xFF, 0x10, rows.Count));
                o.Write((byte)0x79); o.Write(0);
                o.Write(Done(0xFE, 0, 0));
            }
            else o.Write(Done(0xFD, 0x10, rows.Count));
            return ((MemoryStream)o.BaseStream).ToArray();
        }

        public void Dispose() => listener.Stop();
    }
}
