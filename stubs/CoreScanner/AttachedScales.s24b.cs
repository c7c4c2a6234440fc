// The scanner scales attached to the scanner service that CCoreScannerClass talks to (the Zebra SDK's service): each
// by its scanner ID, with the weight on its platter in kg. A scanner that is attached answers the commands sent to its
// ID: the weight read (opcode 7000) gives the weight as <weight>, a beep (6000) is taken.
using System.Collections.Concurrent;

namespace CoreScanner
{
    public static class AttachedScales
    {
        static readonly ConcurrentDictionary<int, decimal> scales = new ConcurrentDictionary<int, decimal>();

        /// <summary>Attaches a scanner scale (or sets the weight on one attached).</summary>
        public static void Attach(int scannerId, decimal weightKg) => scales[scannerId] = weightKg;

        public static void Detach(int scannerId) => scales.TryRemove(scannerId, out _);

        internal static bool TryGet(int scannerId, out decimal weightKg) => scales.TryGetValue(scannerId, out weightKg);
    }
}
