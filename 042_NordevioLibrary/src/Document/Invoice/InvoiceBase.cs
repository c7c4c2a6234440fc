/*
 * Shared model for every invoice-type document, mapping identifiers, dates, currencies, both
 * parties, line information, tax summaries, the monetary summary and payment means onto elements
 * under the Invoice root. Subclasses only supply the Header. The SingleInvoiceLine and
 * MonetarySummary setters keep each child's Invoice back-reference pointing at the owning
 * document, and they detach a replaced child first. Verify checks the header fields and currencies
 * before handing nested checks to the parties, the line, the tax summaries and the monetary
 * summary.
 */
using System;
using System.Xml.Serialization;
using System.Xml;
using Nordevio.Library.Document;

namespace Nordevio.Library.Document.Invoice
{
    [XmlRoot("Invoice", Namespace = "http://www.nordevio.com/nordevio")]
    public abstract class InvoiceBase : NordevioDocument
    {

        [XmlElement("InvoiceID")]
        public string InvoiceID { get; set; }

        [XmlElement("IssueDate")]
        public DateTime? IssueDate { get; set; }

        [XmlElement("TaxPointDate")]
        public DateTime? TaxPointDate { get; set; }

        [XmlElement("OrderID")]
        public string OrderID { get; set; }

        [XmlElement("DeliveryNoteID")]
        public string DeliveryNoteID { get; set; }
        
        [XmlElement("LocalCurrencyCode")]
        public string LocalCurrencyCode { get; set; }

        [XmlElement("ForeignCurrencyCode")]
        public string ForeignCurrencyCode { get; set; }

        [XmlElement("CurrRate")]
        public double? CurrRate { get; set; }

        [XmlElement("ReferenceCurrRate")]
        public double? ReferenceCurrRate { get; set; }

        [XmlElement("SupplierParty")]
        public SupplierParty SupplierParty { get; set; }

        [XmlElement("CustomerParty")]
        public CustomerParty CustomerParty { get; set; }

        [XmlElement("NumberOfInvoiceLines")]
        public int? NumberOfInvoiceLines { get; set; }
        
        [XmlElement("SingleInvoiceLine")]
        private SingleInvoiceLine singleInvoiceLine;
        public SingleInvoiceLine SingleInvoiceLine
        {
            get
            {
                return singleInvoiceLine;
            }
            set
            {
                // Clearing the old line's back-reference first means a line swapped out of this
                // invoice no longer points at it.
                if (singleInvoiceLine != null)
                    singleInvoiceLine.Invoice = null;
                // Assignment and null test happen together: assigning null only detaches,
                // otherwise the new line is linked back to this invoice.
                if ((singleInvoiceLine = value) != null)
                    singleInvoiceLine.Invoice = this;
            }
        }

        [XmlElement("InvoiceDescription")]
        public string InvoiceDescription { get; set; }

        [XmlElement("TaxCategorySummaries")]
        public TaxCategorySummaries TaxCategorySummaries { get; set; }

        [XmlElement("MonetarySummary")]
        private MonetarySummary monetarySummary;
        public MonetarySummary MonetarySummary
        {
            get
            {
                // Created lazily on first read, so this getter never returns null and the
                // MonetarySummary check in Verify always receives an object linked to this
                // invoice.
                if(monetarySummary == null)
                {
                    monetarySummary = new MonetarySummary();
                    monetarySummary.Invoice = this;
                }
                return monetarySummary;
            }
            set
            {
                // Same detach-then-attach pattern as SingleInvoiceLine; after a null assignment
                // the field stays null only until the next read recreates it.
                if (monetarySummary != null)
                    monetarySummary.Invoice = null;
                if ((monetarySummary = value) != null)
                    monetarySummary.Invoice = this;
            }
        }

        [XmlElement("PaymentMeans")]
        public string PaymentMeans { get; set; }

        public InvoiceBase()
        {
            // A new invoice starts with an empty summaries object, though the property setter can
            // later replace it with null.
            this.TaxCategorySummaries = new TaxCategorySummaries();
        }

        public override void Verify()
        {
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("InvoiceID", InvoiceID);
            Nordevio.Library.Document.Verify.NotNull("IssueDate", IssueDate);
            
            // The local currency is required on every invoice and must match the currency-code
            // pattern.
            Nordevio.Library.Document.Verify.NotNullOrEmptyStringAndMatch("LocalCurrencyCode", LocalCurrencyCode, Nordevio.Library.Document.Verify.REGEX_CurrencyCode);
            // The foreign-currency trio is all-or-nothing: once any one of them is set, all three
            // are checked as required, so setting ForeignCurrencyCode alone still brings CurrRate
            // and ReferenceCurrRate under the NotNull check.
            if(ForeignCurrencyCode != null ||
                CurrRate != null || 
                ReferenceCurrRate != null)
            {
                Nordevio.Library.Document.Verify.NotNullOrEmptyStringAndMatch("ForeignCurrencyCode", ForeignCurrencyCode, Nordevio.Library.Document.Verify.REGEX_CurrencyCode);
                Nordevio.Library.Document.Verify.NotNull("CurrRate", CurrRate);
                Nordevio.Library.Document.Verify.NotNull("ReferenceCurrRate", ReferenceCurrRate);
            }
            

            Nordevio.Library.Document.Verify.NotNullAndVerify("SupplierParty", this.SupplierParty);
            Nordevio.Library.Document.Verify.NotNullAndVerify("CustomerParty", this.CustomerParty);

            // The line count and the single line are passed together to Verify.Choice under a
            // combined name; a single line that is present is then verified itself.
            Nordevio.Library.Document.Verify.Choice("NumberOfInvoiceLines SingleInvoiceLine", NumberOfInvoiceLines, this.SingleInvoiceLine);
            Nordevio.Library.Document.Verify.NullOrVerify(this.SingleInvoiceLine);
            // Widens the nullable int for the double-based check, so a count of 3 becomes 3.0
            // while a missing count stays null.
            Nordevio.Library.Document.Verify.NullOrPositive("NumberOfInvoiceLines", NumberOfInvoiceLines.HasValue ? (double)NumberOfInvoiceLines : (double?)null);
            
            Nordevio.Library.Document.Verify.NotNullAndVerify("TaxCategorySummaries", this.TaxCategorySummaries);

            Nordevio.Library.Document.Verify.NotNullAndVerify("MonetarySummary", this.MonetarySummary);

            // PaymentMeans is optional, and only a supplied value is matched against
            // Choices.PaymentMeans.
            if (PaymentMeans != null)
                Nordevio.Library.Document.Verify.NotNullAndMatchMultipleChoice("PaymentMeans", PaymentMeans, Choices.PaymentMeans);

        }
    }
}
