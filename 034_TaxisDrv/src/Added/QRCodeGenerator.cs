/*
 * Makes QR codes for the print engine on top of the QRCoder library. CreateQrCode encodes the text
 * at the chosen error-correction level and wraps the result in a QRCode. GetGraphic later draws
 * that data as a bitmap.
 */
using System.Drawing;

namespace TaxisDrv.Print
{
    /// <summary>
    /// QR code generator of the print engine; the QRCoder package does the encoding and drawing.
    /// </summary>
    public class QRCodeGenerator
    {
        /// <summary>
        /// These values are cast to QRCoder's levels by number, so their order is what pairs each
        /// one with a QRCoder level.
        /// </summary>
        public enum ECCLevel
        {
            L,
            M,
            Q,
            H
        }

        public QRCode CreateQrCode(string plainText, ECCLevel eccLevel)
        {
            return CreateQrCode(plainText, eccLevel, false);
        }

        public QRCode CreateQrCode(string plainText, ECCLevel eccLevel, bool forceUtf8)
        {
            using (var generator = new QRCoder.QRCodeGenerator())
            {
                // Null text is encoded as an empty string. The generator is disposed here, but the
                // returned data stays with the QRCode.
                return new QRCode(generator.CreateQrCode(plainText ?? string.Empty, (QRCoder.QRCodeGenerator.ECCLevel)(int)eccLevel, forceUtf8));
            }
        }

        /// <summary>An encoded QR code that can be drawn as a bitmap.</summary>
        public class QRCode
        {
            private readonly QRCoder.QRCodeData data;

            internal QRCode(QRCoder.QRCodeData data)
            {
                this.data = data;
            }

            public Bitmap GetGraphic(int pixelsPerModule)
            {
                // Draws black modules on white.
                return GetGraphic(pixelsPerModule, Color.Black, Color.White);
            }

            public Bitmap GetGraphic(int pixelsPerModule, Color darkColor, Color lightColor)
            {
                using (var code = new QRCoder.QRCode(data))
                {
                    // The final true tells QRCoder to draw the quiet-zone border around the code.
                    return code.GetGraphic(pixelsPerModule, darkColor, lightColor, true);
                }
            }
        }
    }
}
