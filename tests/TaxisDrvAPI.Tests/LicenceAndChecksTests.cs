/*
 * Tests licence activation against BosServer, which refuses it: the status code and the server's
 * text reach the caller, and the query name and customer code are recorded. Other tests cover a
 * receipt's own check on a paragon number with no issue date, and the payment link that
 * TaxisQrPayment builds.
 */
using System;
using Talterix;
using TaxisServers;
using Xunit;

namespace TaxisDrvAPI.Tests
{
    public class LicenceAndChecksTests
    {
        [Fact]
        public void LicenceActivation_IsRefusedByTheLicenceServer()
        {
            using (var bos = new BosServer())
            {
                // BosConnector.ServerUrl is static, so it is cleared in finally and other tests
                // never reach this server.
                BosConnector.ServerUrl = bos.BaseUrl;
                try
                {
                    var ex = Assert.Throws<TaxisDrvSvcException>(() =>
                        TaxisSite.DajLicencnyKluc("KEY-1", "12345678", "2020202020", "88812345678900001", string.Empty, "1.0"));
                    // The API passes the refusal on as it came: state code and the server's text.
                    Assert.StartsWith("403: Refused: infoCHDULicences", ex.Message);
                    Assert.Equal("infoCHDULicences", (string)bos.Requests[0]["Query"]);
                    Assert.Equal("88812345678900001", (string)bos.Requests[0]["Values"]["customerIdt"]);
                }
                finally
                {
                    BosConnector.ServerUrl = null;
                }
            }
        }

        [Fact]
        public void Receipt_WithParagonNumberButNoIssueDate_FailsItsOwnCheck()
        {
            var receipt = new PokladnicnyDokladParams { CisloParagonu = "P-17", Suma = 5.0 };
            // With a paragon number and no date SelfCheck returns a message; once the date is set
            // it returns an empty string.
            Assert.Contains("paragónu", receipt.SelfCheck());
            receipt.Datum = new DateTime(2025, 3, 1);
            Assert.Equal(string.Empty, receipt.SelfCheck());
        }

        [Fact]
        public void PaymentLink_CarriesAccountAmountAndMessage()
        {
            string link = TaxisQrPayment.Create().WithIban("SK3112000000198742637541").WithSuma(12.5m)
                .SetInformaciaOPlatbe("Doklad 7").GeneratePaymentLink(EPayme.V1_3, null);
            // The link holds the IBAN, the amount with two decimals (12.5 becomes 12.50) and 0308,
            // joined by '|'.
            Assert.StartsWith("https://payme.example/?payme=SK3112000000198742637541|12.50|0308", link);
            // The space in "Doklad 7" is written as '+' in the cus parameter.
            Assert.Contains("&cus=Doklad+7", link);
            // Assert.Throws needs exactly Exception here, not a subtype, when no IBAN is given.
            Assert.Throws<Exception>(() => TaxisQrPayment.Create().WithSuma(1m).GeneratePaymentLink());
        }
    }
}
