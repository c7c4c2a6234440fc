using System.Collections.Generic;
using System.Drawing;

namespace TaxisDrv.Print
{
    /// <summary>
    /// Turns a bitmap into the receipt printer's raster image command (ESC/POS "GS v 0"): one bit
    /// per dot, dark dots set, rows padded to whole bytes.
    /// </summary>
    internal static class ImagePrint
    {
        internal sealed class Settings
        {
            /// <summary>Density mode of the raster command (0 normal, 1 double width, 2 double
            /// height, 3 both).</summary>
            public ushort Density { get; set; }
        }

        public static byte[] GetLogoBytes(Bitmap image, Settings settings)
        {
            int widthBytes = (image.Width + 7) / 8;
            var output = new List<byte> { 0x1D, 0x76, 0x30, (byte)((settings != null ? settings.Density : 0) & 0x03) };
            output.Add((byte)(widthBytes & 0xFF));
            output.Add((byte)(widthBytes >> 8));
            output.Add((byte)(image.Height & 0xFF));
            output.Add((byte)(image.Height >> 8));
            for (int y = 0; y < image.Height; y++)
            {
                for (int xb = 0; xb < widthBytes; xb++)
                {
                    byte b = 0;
                    for (int bit = 0; bit < 8; bit++)
                    {
                        int x = xb * 8 + bit;
                        if (x < image.Width && image.GetPixel(x, y).GetBrightness() < 0.5f)
                        {
                            b |= (byte)(0x80 >> bit);
                        }
                    }
                    output.Add(b);
                }
            }
            return output.ToArray();
        }
    }
}
