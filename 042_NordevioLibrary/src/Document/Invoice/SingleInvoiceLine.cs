/*
 * Describes one invoice line whose unit prices are derived, not stored. Each price divides an
 * invoice-wide total from the linked invoice's MonetarySummary by InvoicedQuantity. Invoice is
 * excluded from XML and must be linked, or the prices read as 0.
 */
using System;

namespace Nordevio.Library.Document.Invoice
{
    public class SingleInvoiceLine : Nordevio.Library.Document.IVerifiable
    {
        [System.Xml.Serialization.XmlIgnore]
        public InvoiceBase Invoice { get; set; }

        [System.Xml.Serialization.XmlElement("OrderLineID")]
        public string OrderLineID { get; set; }

        [System.Xml.Serialization.XmlElement("DeliveryNoteLineID")]
        public string DeliveryNoteLineID { get; set; }

        [System.Xml.Serialization.XmlElement("ItemName")]
        public string ItemName { get; set; }

        [System.Xml.Serialization.XmlElement("ItemEANCode")]
        public string ItemEANCode { get; set; }

        [System.Xml.Serialization.XmlElement("PeriodFromDate")]
        public Nullable<DateTime> PeriodFromDate { get; set; }

        [System.Xml.Serialization.XmlElement("PeriodToDate")]
        public Nullable<DateTime> PeriodToDate { get; set; }

        [System.Xml.Serialization.XmlElement("InvoicedQuantity")]
        public Nullable<double> InvoicedQuantity { get; set; }

        [System.Xml.Serialization.XmlElement("UnitPriceTaxExclusiveAmount")]
#pragma warning disable 108
        public Nullable<double> UnitPriceTaxExclusiveAmount
        {
            // A quantity of 0 yields 0 instead of dividing. With TaxExclusiveAmount 1000 and
            // quantity 4 the result is 250. A null quantity fails the == 0 test, and the lifted
            // division then gives null when the invoice is linked.
            get { return InvoicedQuantity == 0 ? 0 : OK() ? Invoice.MonetarySummary.TaxExclusiveAmount / InvoicedQuantity : 0; }
            set { }
        }
        
        [System.Xml.Serialization.XmlElement("UnitPriceTaxInclusiveAmount")]
        public Nullable<double> UnitPriceTaxInclusiveAmount
        {
            get { return InvoicedQuantity == 0 ? 0 : OK() ? Invoice.MonetarySummary.TaxInclusiveAmount / InvoicedQuantity : 0; }
            set { }
        }

        [System.Xml.Serialization.XmlElement("UnitPriceTaxAmount")]
        public Nullable<double> UnitPriceTaxAmount
        {
            get { return InvoicedQuantity == 0 ? 0 : OK() ? Invoice.MonetarySummary.TaxAmount / InvoicedQuantity : 0; }
            set { }
        }
#pragma warning restore 108

        /// <summary>
        /// Guards the dereference of Invoice.MonetarySummary in the three unit price getters.
        /// </summary>
        private bool OK()
        {
            return Invoice != null && Invoice.MonetarySummary != null;
        }

        /// <summary>
        /// The unit price getters return 0 when no invoice is linked. Their null checks here
        /// therefore hold only with a linked invoice and a null quantity.
        /// </summary>
        public bool IsEmpty()
        {
            return DeliveryNoteLineID == null
                && InvoicedQuantity == null
                && ItemEANCode == null
                && OrderLineID == null
                && UnitPriceTaxAmount == null
                && UnitPriceTaxExclusiveAmount == null
                && UnitPriceTaxInclusiveAmount == null;
        }

        /// <summary>
        /// ItemName and ItemEANCode are passed together to Choice, and the period dates are checked
        /// as a pair.
        /// </summary>
        public void Verify()
        {
            Nordevio.Library.Document.Verify.Choice("ItemName ItemEANCode", this.ItemName, this.ItemEANCode);
            Nordevio.Library.Document.Verify.PeriodFromToDate(this.PeriodFromDate, this.PeriodToDate);
            Nordevio.Library.Document.Verify.NotNull("InvoicedQuantity", this.InvoicedQuantity);
        }
    }
}
