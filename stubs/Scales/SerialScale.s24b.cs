// Stands in for the Martes NT scale on its serial port (read by MartesNT.dll, stubs/Scales' libMartesNT.so, for 014
// VahyMartesNT): a pseudo-terminal pair whose device end is linked at the port's path (COM<n> in the program's working
// folder, as the scale class names the port); the scale sends its current weight ten times a second, as a line in the
// form of the library's reading: "C" for an empty pan, else one status letter and the weight in grams.
// (Mono 6.8's SerialPort cannot open a pseudo-terminal: setting RTS asks for the modem lines, which it refuses; so the
// scales that the program reads through SerialPort, VahyTScale and VahyDatalogic, have no peer here.)
using System;
using System.Globalization;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;

namespace ScalesStandIn
{
    public sealed class SerialScale : IDisposable
    {
        [DllImport("libc", SetLastError = true)] static extern int posix_openpt(int flags);
        [DllImport("libc")] static extern int grantpt(int fd);
        [DllImport("libc")] static extern int unlockpt(int fd);
        [DllImport("libc")] static extern int ptsname_r(int fd, byte[] buf, IntPtr len);
        [DllImport("libc", SetLastError = true)] static extern int open(string path, int flags);
        [DllImport("libc")] static extern IntPtr write(int fd, byte[] buf, IntPtr n);
        [DllImport("libc")] static extern IntPtr read(int fd, byte[] buf, IntPtr n);
        [DllImport("libc")] static extern int close(int fd);
        [DllImport("libc")] static extern int fcntl(int fd, int cmd, int arg);
        [DllImport("libc")] static extern int ioctl(int fd, int request, out int arg);
        [DllImport("libc")] static extern int tcgetattr(int fd, byte[] termios);
        [DllImport("libc")] static extern void cfmakeraw(byte[] termios);
        [DllImport("libc")] static extern int tcsetattr(int fd, int when, byte[] termios);
        [DllImport("libc", SetLastError = true)] static extern int symlink(string target, string link);
        [DllImport("libc")] static extern int unlink(string path);

        const int O_RDWR = 2, O_NOCTTY = 0x100, O_NONBLOCK = 0x800, F_SETFL = 4, FIONREAD = 0x541B;

        readonly int master, slave;
        readonly string link;
        readonly Thread sender;
        volatile bool running = true;

        /// <summary>The weight on the scale, in kg.</summary>
        public decimal Weight { get; set; }

        /// <summary>The scale on a new pseudo-terminal whose device end is linked at portPath.</summary>
        public SerialScale(string portPath, decimal weight)
        {
            Weight = weight;
            master = posix_openpt(O_RDWR | O_NOCTTY);
            if (master < 0 || grantpt(master) != 0 || unlockpt(master) != 0)
                throw new InvalidOperationException("no pseudo-terminal: errno " + Marshal.GetLastWin32Error());
            var name = new byte[128];
            ptsname_r(master, name, (IntPtr)name.Length);
            string device = Encoding.ASCII.GetString(name, 0, Array.IndexOf(name, (byte)0));
            // The device end stays open here so the line keeps its raw settings between the program's opens.
            slave = open(device, O_RDWR | O_NOCTTY);
            var t = new byte[256];
            tcgetattr(slave, t);
            cfmakeraw(t);
            tcsetattr(slave, 0, t);
            fcntl(master, F_SETFL, O_NONBLOCK);
            link = portPath;
            unlink(link);
            if (symlink(device, link) != 0) throw new InvalidOperationException("cannot link " + link + ": errno " + Marshal.GetLastWin32Error());
            sender = new Thread(Send) { IsBackground = true, Name = "SerialScale " + portPath };
            sender.Start();
        }

        /// <summary>The line the scale sends for a weight.</summary>
        static string Line(decimal kg) => kg == 0 ? "C" : "S" + decimal.ToInt32(kg * 1000m).ToString("000000", CultureInfo.InvariantCulture);

        void Send()
        {
            var drain = new byte[1024];
            while (running)
            {
                // Echo or anything the program writes is read off and dropped.
                while ((long)read(master, drain, (IntPtr)drain.Length) > 0) { }
                // Lines wait for the reader at most half a kilobyte deep, so none is cut by a full queue.
                if (ioctl(slave, FIONREAD, out int waiting) == 0 && waiting < 512)
                {
                    var b = Encoding.ASCII.GetBytes(Line(Weight) + "\r\n");
                    write(master, b, (IntPtr)b.Length);
                }
                Thread.Sleep(100);
            }
        }

        public void Dispose()
        {
            running = false;
            sender.Join(1000);
            unlink(link);
            close(slave);
            close(master);
        }
    }
}
