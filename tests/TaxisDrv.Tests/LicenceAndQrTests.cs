/*
 * Checks that a licence key is refused for another cash-register code or when malformed, and that
 * the payment QR code comes back as a Base64 PNG that is square and sized in whole multiples of
 * the scale 3.
 */
using System;
using System.Drawing;
using System.IO;
using TaxisDrv.CHDU;
using TaxisDrv.Print;
using Xunit;

namespace TaxisDrv.Tests
{
    public class LicenceAndQrTests
    {
        [Fact]
        public void LicenceKey_ForAnotherCashRegisterOrMalformed_IsRefused()
        {
            var licence = new LicenseMessage { Key = "A-1F-2E-3D-4C-B", Dkp = "88812345678900001", Dic = "2020202020" };
            Assert.False(licence.VerifyLicense("88812345678900002"));
            Assert.False(new LicenseMessage { Key = "not-a-key", Dkp = "1" }.VerifyLicense(null));
        }

        [Fact]
        public void PaymentQrCode_IsDrawnAsPng()
        {
            string png = BarISQRCodeGenerator.Generate("https://payme.example/?payme=SK0000000000000000000000|12.50|0308", 3);
            using (var image = new Bitmap(new MemoryStream(Convert.FromBase64String(png))))
            {
                Assert.Equal(image.Width, image.Height);
                Assert.Equal(0, image.Width % 3);
                // Pixel (12, 12) at scale 3 is module (4, 4), just past a four-module quiet zone,
                // and must be dark.
                Assert.Equal(Color.Black.ToArgb(), image.GetPixel(4 * 3, 4 * 3).ToArgb());
            }
        }
    }
}
