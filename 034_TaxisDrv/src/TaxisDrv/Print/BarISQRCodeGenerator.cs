using System;
using System.Linq;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace TaxisDrv.Print
{
    /// <summary>
    /// Třída obsahující funkce pro generování grafiky QR kódu.
    /// </summary>
    public class BarISQRCodeGenerator
    {
        #region QR generator

        /// <summary>
        /// Vygeneruje z textu QR kód jako bitmapu a převede ji do base 64 stringu.
        /// </summary>
        /// <param name="text">Text z kterého se má vygenerovat QR kód.</param>
        /// <param name="size">Velikost jednoho "pixelu" v QR kódu.</param>
        /// <returns>Grafika s vygenerovaným QR kódem.</returns>
        public static string Generate(string text, int size)
        {
            // Error correction level Q. The size parameter is the pixel width of one module, so a
            // larger value gives a larger image.
            QRCodeGenerator g = new QRCodeGenerator();
            //Dekódování QR do bitové matice
            QRCodeGenerator.QRCode code = g.CreateQrCode(text, QRCodeGenerator.ECCLevel.Q);

            //Převod bitové matice do černobílého obrázku
            string result = "";
            // The result is the PNG bytes as a Base64 string, without any data URI prefix.
            using (MemoryStream stream = new MemoryStream())
            {
                Bitmap graph = code.GetGraphic(size, Color.Black, Color.White);
                graph.Save(stream, ImageFormat.Png);
                result = Convert.ToBase64String(stream.ToArray());
            }

            return result;
        }

        #endregion QR generator
    }
}
