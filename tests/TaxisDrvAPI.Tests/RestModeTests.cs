/*
 * Tests the API in REST mode against TaxisRestServer on loopback, which accepts only the DKP and
 * password given to it. xUnit builds a new instance for each test, so each test starts with its
 * own server holding no documents and an API already initialised against it. The tests check
 * receipt numbering and stored content, refusal of a receipt whose items do not add up, invoice
 * payment, the signs of cash in and out, daily closure balances, location reports, the QR payment
 * state, and a wrong password.
 */
using System;
using System.Linq;
using TaxisServers;
using Xunit;
using Api = TaxisDrvAPI.TaxisDrvAPI;

namespace TaxisDrvAPI.Tests
{
    /// <summary>The API in REST mode against the TaxIS REST service stand-in on loopback.</summary>
    public class RestModeTests : IDisposable
    {
        private const string Dkp = "88812345678900001";
        private const string Heslo = "tajne";
        /// <summary>
        /// This DKP and password are the only ones the server lets in; the wrong-password test
        /// relies on that.
        /// </summary>
        private readonly TaxisRestServer server = new TaxisRestServer(Dkp, Heslo);
        private readonly Api api = new Api();

        public RestModeTests()
        {
            var settings = new TaxisDrvAPISettings
            {
                DKP = Dkp,
                Heslo = Heslo,
                ServiceSettings = new TaxisDrvAPIRestSvcSettings { Url = server.ApiUrl, Timeout = 10000, AuthorizationType = EAuthorizationType.DKP }
            };
            TaxisDrvAPIInitResult init = api.Init(settings);
            // On failure the init message becomes the assertion text.
            Assert.True(init.OK, init.Message);
        }

        public void Dispose()
        {
            server.Dispose();
        }

        /// <summary>
        /// Each price becomes one item of quantity 1 at the 23% basic rate; Suma is their sum, paid
        /// in cash at rate 1. Receipt(10.00, 2.50) gives two items and a total of 12.50.
        /// </summary>
        private static PokladnicnyDokladParams Receipt(params double[] prices)
        {
            var receipt = new PokladnicnyDokladParams();
            foreach (double price in prices)
            {
                receipt.PridajPolozku(new PokladnicnyDokladPolozka(PokladnicnyDokladTypPolozky.K) { Nazov = "Tovar " + price, Cena = price, Pocet = 1, SadzbaDPH = 23, UrovenDPH = UrovenDPH.Zakladna });
            }
            receipt.Suma = prices.Sum();
            receipt.Platidla = new Platidla { PouzitePlatidla = new[] { new Platidlo { Typ = TypPlatidla.Hotovost, Hodnota = (decimal)prices.Sum(), HodnotaM = (decimal)prices.Sum(), Kurz = 1m } } };
            return receipt;
        }

        [Fact]
        public void CashReceipt_IsRegisteredAndNumbered()
        {
            TaxisDrvAPISendStatus first = api.PokladnicnyDoklad(Receipt(10.00, 2.50));
            TaxisDrvAPISendStatus second = api.PokladnicnyDoklad(Receipt(1.20));

            Assert.True(first.OK, first.Message);
            Assert.Equal("1", first.ReceiptNumber);
            // Receipt numbers count up from 1 on each new server, so the second receipt gets "2".
            Assert.Equal("2", second.ReceiptNumber);
            Assert.StartsWith("O-", first.ReceiptId);
            var stored = server.Documents[0];
            Assert.Equal(2, ((Newtonsoft.Json.Linq.JArray)stored.Content["Polozky"]).Count);
            Assert.Equal(12.50m, stored.Amount);
        }

        [Fact]
        public void CashReceipt_WhoseItemsDoNotMakeTheAmount_IsRefused()
        {
            var receipt = Receipt(10.00);
            receipt.Suma = 11.00;
            TaxisDrvAPISendStatus status = api.PokladnicnyDoklad(receipt);
            Assert.False(status.OK);
            // The items add up to 10.00 but Suma is 11.00; the status carries 5001 and the server
            // stores nothing.
            Assert.Equal(5001, status.ErrorCode);
            Assert.Empty(server.Documents);
        }

        [Fact]
        public void InvoicePayment_IsRegistered()
        {
            TaxisDrvAPISendStatus status = api.UhradaFaktury(new UhradaFakturyParams(120.00, "FA2025001"));
            Assert.True(status.OK, status.Message);
            Assert.Equal("FA2025001", (string)server.Documents.Single().Content["CisloFaktury"]);
        }

        [Fact]
        public void CashInAndOut_GoWithTheirSigns()
        {
            Assert.True(api.Vklad(new VkladParams { Suma = -50.00 }).OK);
            Assert.True(api.Vyber(new VyberParams { Suma = 20.00 }).OK);
            // A deposit given as -50 is stored as 50, and a withdrawal of 20 as -20.
            Assert.Equal(new[] { 50m, -20m }, server.Documents.Select(d => d.Amount).ToArray());
        }

        [Fact]
        public void DailyClosure_TotalsTheDocumentsSinceTheLastOne()
        {
            api.PokladnicnyDoklad(Receipt(10.00));
            api.Vyber(new VyberParams { Suma = 4.00 });
            DennaUzavierkaStatus first = api.DennaUzavierka(new DennaUzavierkaPars());
            api.PokladnicnyDoklad(Receipt(1.00));
            DennaUzavierkaStatus second = api.DennaUzavierka(new DennaUzavierkaPars());

            Assert.True(first.OK, first.Message);
            // First closure: 10.00 from the receipt less the 4.00 withdrawal ends at 6.00.
            Assert.Equal(6.00, first.DenneUzavierky.Single().KonecnyZostatok);
            Assert.Equal(6.00, second.DenneUzavierky.Single().PociatocnyZostatok);
            // The second closure opens at the first one's closing 6.00 and adds the 1.00 receipt,
            // ending at 7.00.
            Assert.Equal(7.00, second.DenneUzavierky.Single().KonecnyZostatok);
        }

        [Fact]
        public void LocationReport_IsSent()
        {
            TaxisDrvAPISendStatus status = api.HlaseniePolohy(new HlaseniePolohyParams(48.3774f, 17.5872f));
            Assert.True(status.OK, status.Message);
            // The latitude is sent as a float, so 48.3774f is only close to 48.3774 and is
            // compared to three decimal places.
            Assert.Equal(48.3774, (double)server.Locations.Single()["Lat"], 3);
        }

        [Fact]
        public void QrPayment_IsRequestedAndItsStateFollowsTheBank()
        {
            TaxisQrKodPlatbyStatus created = api.DajQrKodPlatby(new TaxisQrKodPlatbyParams { Suma = 12.50m });
            Assert.True(created.OK, created.Message);

            TaxisOverQrKodPlatbyStatus pending = api.OverStavQrPlatby(new TaxisOverQrKodPlatbyParams(created.IdTransakcie, 12.50m));
            // The payment stays PENDING until server.Credit books the amount, and then reads PAID.
            Assert.Equal("PENDING", pending.Transakcia.Status);

            server.Credit(created.IdTransakcie, 12.50m);
            TaxisOverQrKodPlatbyStatus paid = api.OverStavQrPlatby(new TaxisOverQrKodPlatbyParams(created.IdTransakcie, 12.50m));
            Assert.Equal("PAID", paid.Transakcia.Status);
        }

        [Fact]
        public void WrongPassword_IsNotLetIn()
        {
            var other = new Api();
            // Init's result is not checked; the test expects the first send with the wrong
            // password to throw.
            other.Init(new TaxisDrvAPISettings
            {
                DKP = Dkp,
                Heslo = "ine",
                ServiceSettings = new TaxisDrvAPIRestSvcSettings { Url = server.ApiUrl, Timeout = 10000, AuthorizationType = EAuthorizationType.DKP }
            });
            Assert.Throws<TaxisDrvAPIException>(() => other.PokladnicnyDoklad(Receipt(1.00)));
        }
    }
}
