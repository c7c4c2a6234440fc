// Stands in for the signature pad itself (a Wacom STU tablet on USB): whether it is plugged in, its
// model and serial number, its backlight, who holds its connection, and the pen input a signer
// gives it. Tests (or a person's stand-in) feed the input with Sign / PressCancel; a capture takes
// the next input in order.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Threading;

namespace SignaturePad
{
    public static class Pad
    {
        private static readonly object gate = new object();
        private static readonly Queue<Point[][]> inputs = new Queue<Point[][]>();

        /// <summary>Plugged in on USB.</summary>
        public static bool Connected { get; set; }

        public static string ModelName { get; set; } = "STU-540";

        public static string SerialNumber { get; set; } = "0000000";

        /// <summary>Pen area of the pad in its own units (x 0..Width, y 0..Height).</summary>
        public static Size Area { get; set; } = new Size(800, 480);

        /// <summary>Last backlight brightness the pad was set to (0 until set).</summary>
        public static ushort Backlight { get; internal set; }

        /// <summary>How long a capture waits for the signer before giving up.</summary>
        public static TimeSpan WaitForSigner { get; set; } = TimeSpan.FromSeconds(10);

        /// <summary>Text shown on the pad during the last capture.</summary>
        public static string Prompt { get; internal set; }

        internal static object HeldBy { get; set; }

        /// <summary>The signer draws these strokes (pad units) and presses OK.</summary>
        public static void Sign(params Point[][] strokes)
        {
            lock (gate)
            {
                inputs.Enqueue(strokes);
                Monitor.PulseAll(gate);
            }
        }

        /// <summary>The signer presses Cancel.</summary>
        public static void PressCancel()
        {
            Sign(null);
        }

        /// <summary>Forgets pending input, the holder and the backlight (a new pad on the cable).</summary>
        public static void Reset()
        {
            lock (gate)
            {
                inputs.Clear();
                HeldBy = null;
                Backlight = 0;
                Prompt = null;
            }
        }

        /// <summary>
        /// Waits for the next input: strokes, null for Cancel; false when the signer gave none in time.
        /// </summary>
        internal static bool TakeInput(out Point[][] strokes)
        {
            lock (gate)
            {
                DateTime end = DateTime.UtcNow + WaitForSigner;
                while (inputs.Count == 0)
                {
                    TimeSpan left = end - DateTime.UtcNow;
                    if (left <= TimeSpan.Zero || !Monitor.Wait(gate, left))
                        if (inputs.Count == 0)
                        {
                            strokes = null;
                            return false;
                        }
                }
                strokes = inputs.Dequeue();
                return true;
            }
        }
    }
}
