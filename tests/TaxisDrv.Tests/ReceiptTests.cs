/*
 * Tests how DataMessage reads receipt XML: receipt items, the error on a receipt date it cannot
 * parse, cash in and out taking their sign from the type, and broken XML. It also covers
 * MessageCreator refusing a location report whose address has no street, and the VAT rates allowed
 * before and after 1 January 2025.
 */
using System;
using System.Globalization;
using TaxisDrv.Common;
using TaxisDrv.WebClient;
using Xunit;

namespace TaxisDrv.Tests
{
    /// <summary>Receipt data as the driver reads it, and the driver's own checks on it.</summary>
    public class ReceiptTests
    {
        /// <summary>
        /// Builds a PrireTia document with one PrireTiaPrintData element carrying the given type
        /// and total, followed by any item elements passed as raw XML.
        /// </summary>
        private static string Receipt(string type, string total, string items)
        {
            return "<PrireTia swId=\"test\"><PrireTiaPrintData typDokl=\"" + type + "\" celkCena=\""
                + total + "\" sumaP2=\"2.50\" dic=\"2020202020\" omDpokNekontBod=\"88812345678900001\" />" + items + "</PrireTia>";
        }

        [Fact]
        public void CashReceipt_ItemsAreRead_WhileTheReceiptDateCannotBe()
        {
            var items = new DataMessage(
                "<PrireTia><PrireTiaReceiptItem zbozi_typ=\"K\" nazZbo=\"Chlieb\" cenaCelkSDph=\"10.00\" zboMnozMj=\"2\" sazbaDane=\"23\" />" +
                "<PrireTiaReceiptItem zbozi_typ=\"K\" nazZbo=\"Voda\" cenaCelkSDph=\"2.50\" zboMnozMj=\"1\" sazbaDane=\"19\" /></PrireTia>");
            Assert.Equal(2, items.items.Count);
            Assert.Equal("Chlieb", items.items[0].name);
            Assert.Equal("2", items.items[0].quantity);
            // Item indexes count from zero, so the second item has index 1.
            Assert.Equal(1, items.items[1].ItemIndex);

            // The receipt's date format is an obfuscated string: the driver's parser gets no
            // format and refuses the receipt data.
            var ex = Assert.Throws<TaxisDrvWebClientException>(() => new DataMessage(Receipt("PD", "12.50", string.Empty)));
            Assert.Equal((int)TaxisDrvErrorCode.WebClient.InputParseError, ex.ErrorType);
        }

        [Fact]
        public void CashInAndOut_TakeTheirSignFromTheType()
        {
            var cash = new DataMessage();
            cash.setAmount("-30.00");
            cash.setReceiptType(global::TaxisDrv.Helper.ReceiptType.Vklad);
            // Vklad makes the total positive even though the amount was given as -30.00.
            Assert.Equal(30m, cash.getTotal());
            cash.setAmount("30.00");
            cash.setReceiptType(global::TaxisDrv.Helper.ReceiptType.Vyber);
            // Vyber makes 30.00 negative, giving -30.
            Assert.Equal(-30m, cash.getTotal());
            cash.setReceiptType(global::TaxisDrv.Helper.ReceiptType.Pokladnica);
            // Pokladnica takes the stored amount "30.00" as it stands, so the total is computed
            // from the amount each time, not from the last result.
            Assert.Equal(30m, cash.getTotal());
        }

        [Fact]
        public void InvalidReceipt_RefusedByTheDriversParser()
        {
            // The XML ends inside an open tag, so parsing fails with InputParseError.
            var ex = Assert.Throws<TaxisDrvWebClientException>(() => new DataMessage("<PrireTia><PrireTiaPrintData typDokl=\"PD\""));
            Assert.Equal((int)TaxisDrvErrorCode.WebClient.InputParseError, ex.ErrorType);
        }

        [Fact]
        public void LocationReport_AddressWithoutStreetIsRefused()
        {
            var report = new DataMessage("<PrireTia><AdresovyPriestor municipality=\"Trnava\" buildingNumber=\"1\" postalCode=\"91701\" /></PrireTia>");
            // An AdresovyPriestor element marks the message as a location report, which carries a
            // total of 0.
            Assert.True(report.SpravaHlaseniaPolohy);
            Assert.Equal(0m, report.getTotal());
            var ex = Assert.Throws<TaxisDrvWebClientValidateInputException>(() => new MessageCreator().ValidateMessage(report));
            // The validation message names the missing street field.
            Assert.Contains("Názov ulice", ex.Message);
        }

        [Fact]
        public void VatRates_ChangeOnTheFirstDayOf2025()
        {
            Assert.Contains(20.0, TaxisDrvPovoleneSadzbyDPH.GetRateValues(new DateTime(2024, 12, 31), string.Empty));
            // On 31 December 2024 the rate 20 is allowed and 23 is not; from 1 January 2025, 23 is
            // allowed.
            Assert.DoesNotContain(23.0, TaxisDrvPovoleneSadzbyDPH.GetRateValues(new DateTime(2024, 12, 31), string.Empty));
            Assert.Contains(23.0, TaxisDrvPovoleneSadzbyDPH.GetRateValues(new DateTime(2025, 1, 1), string.Empty));
        }
    }
}
