/*
 * Parses the 40-field reply that describes the last daily closing into typed totals, field by
 * fixed position. Fields 0 to 18 carry the date, the day number and counters for documents,
 * cancellations, invoices, discounts and returns. Fields 19 to 38 carry per-VAT-rate figures and
 * the total, and field 39 counts invalid documents. Every int property goes through ToInt and
 * every decimal property through invariant ToDecimal. One malformed field therefore throws, and no
 * object is created.
 */
using ObneDor.FiskalPRO.Extensions;
using System;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FtGetLastZDataResult
    {
        public FtGetLastZDataResult(string[] data)
        {
            // Debug.Assert is compiled only into debug builds; a shorter reply in a release build
            // throws IndexOutOfRangeException at the first missing position.
            Debug.Assert(data.Length >= 40);
            // The date must be eight digits in year, month, day order; anything else gives
            // DateTime.MinValue instead of an error.
            ClosingDate = data[0].ToDateOnly();
            FiscalDayNumber = data[1].ToInt();
            NumberOfPrintedDocuments = data[2].ToInt();
            NumberOfFiscalDocuments = data[3].ToInt();
            // Fields 4 to 11 come as pairs of an integer followed by a decimal: sales documents,
            // cancellations, invoice payments and invoice cancellations.
            NumberCounterOfSalesDocuments = data[4].ToInt();
            SumOfSalesDocumentTurnovers = data[5].ToDecimal();
            NumberOfCancellationsCounter = data[6].ToInt();
            SumOfSalesDocumentCancellations = data[7].ToDecimal();
            CounterOfPaymentsInvoice = data[8].ToInt();
            InvoiceReceivedPayment = data[9].ToDecimal();
            NumberOfCancellationsInvoice = data[10].ToInt();
            CounterOfCancellationsPaymentsInvoice = data[11].ToDecimal();
            // Field 12 counts interrupted sales documents. Fields 13 to 18 are again integer and
            // decimal pairs, for per-document discounts, per-item discounts and returned items.
            NumberOfInterruptedSalesDocuments = data[12].ToInt();
            NumberOfDocumentsWithDiscountsPerDocument = data[13].ToInt();
            ValueOfDiscountsGrantedPerReceipt = data[14].ToDecimal();
            NumberOfDocumentsWithDiscountsPerItem = data[15].ToInt();
            ValueOfDiscountsGrantedPerItem = data[16].ToDecimal();
            NumberOfItemsReturn = data[17].ToInt();
            ValueOfReturnItems = data[18].ToDecimal();
            // From field 19, each VAT rate takes four consecutive fields in the order VatAmount,
            // ValueOfDailyTurnover, VatValue, ValueOfDailyTurnoverIncludingVAT. Rate n therefore
            // starts at 19 + 4(n - 1), so rate 3 spans fields 27 to 30.
            VatAmount1 = data[19].ToDecimal();
            ValueOfDailyTurnover1 = data[20].ToDecimal();
            VatValue1 = data[21].ToDecimal();
            ValueOfDailyTurnoverIncludingVAT1 = data[22].ToDecimal();
            VatAmount2 = data[23].ToDecimal();
            ValueOfDailyTurnover2 = data[24].ToDecimal();
            VatValue2 = data[25].ToDecimal();
            ValueOfDailyTurnoverIncludingVAT2 = data[26].ToDecimal();
            VatAmount3 = data[27].ToDecimal();
            ValueOfDailyTurnover3 = data[28].ToDecimal();
            VatValue3 = data[29].ToDecimal();
            ValueOfDailyTurnoverIncludingVAT3 = data[30].ToDecimal();
            VatAmount4 = data[31].ToDecimal();
            ValueOfDailyTurnover4 = data[32].ToDecimal();
            VatValue4 = data[33].ToDecimal();
            ValueOfDailyTurnoverIncludingVAT4 = data[34].ToDecimal();
            // The fifth rate has no VatValue property. Fields 35 and 36 fill its first two values,
            // field 37 goes to Total and field 38 to its VAT-inclusive turnover, so the reads here
            // do not follow field order.
            VatAmount5 = data[35].ToDecimal();
            ValueOfDailyTurnover5 = data[36].ToDecimal();
            ValueOfDailyTurnoverIncludingVAT5 = data[38].ToDecimal();
            Total = data[37].ToDecimal();
            // Field 39 is the last field read; any extra fields are ignored.
            InvalidDocumentCounter = data[39].ToInt();
        }
        /// <summary>
        /// Every property has a private setter, so values are fixed once the constructor has run.
        /// </summary>
        public DateTime ClosingDate {
            get;
            private set;
        }
        public int FiscalDayNumber {
            get;
            private set;
        }
        public int NumberOfPrintedDocuments { 
            get; 
            private set;
        }
        public int NumberOfFiscalDocuments {
            get; 
            private set; 
        }
        public int NumberCounterOfSalesDocuments { 
            get; 
            private set;
        }
        public decimal SumOfSalesDocumentTurnovers { 
            get; 
            private set;
        }
        public int NumberOfCancellationsCounter { 
            get; 
            private set;
        }
        public decimal SumOfSalesDocumentCancellations { 
            get; 
            private set;
        }
        public int CounterOfPaymentsInvoice {
            get;
            private set;
        }
        public decimal InvoiceReceivedPayment { 
            get; 
            private set; 
        }
        public int NumberOfCancellationsInvoice {
            get; 
            private set; 
        }
        public decimal CounterOfCancellationsPaymentsInvoice { 
            get; 
            private set;
        }
        public int NumberOfInterruptedSalesDocuments { 
            get; 
            private set;
        }
        public int NumberOfDocumentsWithDiscountsPerDocument { 
            get; 
            private set;
        }
        public decimal ValueOfDiscountsGrantedPerReceipt { 
            get; 
            private set;
        }
        public int NumberOfDocumentsWithDiscountsPerItem {
            get;
            private set;
        }
        public decimal ValueOfDiscountsGrantedPerItem { 
            get; 
            private set;
        }
        public int NumberOfItemsReturn { 
            get; 
            private set;
        }
        public decimal ValueOfReturnItems { 
            get; 
            private set;
        }
        public decimal VatAmount1 { 
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnover1 { 
            get; 
            private set; 
        }
        public decimal VatValue1 { 
            get; 
            private set;
        }
        public decimal ValueOfDailyTurnoverIncludingVAT1 { 
            get; 
            private set; 
        }
        public decimal VatAmount2 { 
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnover2 { 
            get; 
            private set; 
        }
        public decimal VatValue2 {
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnoverIncludingVAT2 {
            get; 
            private set; 
        }
        public decimal VatAmount3 { 
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnover3 {
            get; 
            private set; 
        }
        public decimal VatValue3 { 
            get; 
            private set;
        }
        public decimal ValueOfDailyTurnoverIncludingVAT3 {
            get; 
            private set; 
        }
        public decimal VatAmount4 { 
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnover4 {
            get; 
            private set; 
        }
        public decimal VatValue4 { 
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnoverIncludingVAT4 { 
            get; 
            private set; 
        }
        public decimal VatAmount5 { 
            get; 
            private set;
        }
        public decimal ValueOfDailyTurnover5 {
            get; 
            private set; 
        }
        public decimal ValueOfDailyTurnoverIncludingVAT5 { 
            get; 
            private set;
        }
        public decimal Total { 
            get; 
            private set; 
        }
        public int InvalidDocumentCounter { 
            get; 
            private set; 
        }
    }
}
