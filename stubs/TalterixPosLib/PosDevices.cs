// Stands in for the scales and the barcode scanner of the vendor library TalterixPosLib. The
// scale keeps the load put on it (SetLoad) and a tare; the platform scale also takes text
// commands ("TARE", "ZERO", "LOAD <kg>"). The scanner hands codes given to Scan to its handler
// while it runs.
using System;
using System.Globalization;

namespace TalterixPosLib
{
    public static class PosScale
    {
        private static decimal load;

        public static void SetLoad(decimal kilograms)
        {
            load = kilograms;
        }

        public static decimal GetWeight()
        {
            return load;
        }
    }

    public static class PosScalePlatform
    {
        private static decimal load;
        private static decimal tare;

        public static decimal GetWeight()
        {
            return load - tare;
        }

        public static void Tare()
        {
            tare = load;
        }

        public static void ExecCmd(string[] commands)
        {
            foreach (string command in commands ?? new string[0])
            {
                string[] parts = (command ?? string.Empty).Trim().Split(' ');
                switch (parts[0].ToUpperInvariant())
                {
                    case "TARE":
                        Tare();
                        break;
                    case "ZERO":
                        load = 0;
                        tare = 0;
                        break;
                    case "LOAD":
                        load = decimal.Parse(parts[1], CultureInfo.InvariantCulture);
                        break;
                    default:
                        throw new ArgumentException("Unknown scale command: " + command);
                }
            }
        }
    }

    public interface IPosScanner
    {
        bool Running { get; }
    }

    public sealed class PosScanCode
    {
        public PosScanCode(string code)
        {
            Code = code;
        }

        public string Code { get; private set; }
    }

    public static class PosScanner
    {
        private sealed class Scanner : IPosScanner
        {
            public bool Running { get; set; }
        }

        private static readonly Scanner device = new Scanner();
        private static Action<string, IPosScanner> handler;

        public static void OnScan(Action<string, IPosScanner> onScan)
        {
            handler = onScan;
        }

        public static void Start()
        {
            device.Running = true;
        }

        public static void Stop()
        {
            device.Running = false;
        }

        /// <summary>A code read by the scanner: passed on while the scanner runs.</summary>
        public static void Scan(string code)
        {
            if (device.Running && handler != null)
            {
                handler(code, device);
            }
        }
    }
}
