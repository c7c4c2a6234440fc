/*
 * Models one invoice line for XmlSerializer. Most amounts are computed from three inputs: the unit
 * net price, the unit tax and the quantity. Verify checks each part in turn and stops at the first
 * InvalidValueException.
 */
using System.Xml.Serialization;
using Nordevio.Library.Document;
using System;

namespace Nordevio.Library.Document.InvoiceItems
{
    /// <remarks/>
    public class InvoiceLine : IVerifiable
    {
        [XmlElement("OrderReference")]
        public OrderReference OrderReference { get; set; }
        [XmlElement("DeliveryNoteReference")]
        public DeliveryNoteReference DeliveryNoteReference { get; set; }
        [XmlElement("ItemName")]
        public string ItemName { get; set; }
        [XmlElement("ItemEANCode")]
        public string ItemEANCode { get; set; }
        [XmlElement("PeriodFromDate")]
        public DateTime? PeriodFromDate { get; set; }
        [XmlElement("PeriodToDate")]
        public DateTime? PeriodToDate { get; set; }
        [XmlElement("InvoicedQuantity")]
        public double? InvoicedQuantity { get; set; }
        [XmlElement("UnitPriceTaxExclusiveAmount")]
        public double? UnitPriceTaxExclusiveAmount { get; set; }
        [XmlElement("UnitPriceTaxInclusiveAmount")]
        public double? UnitPriceTaxInclusiveAmount { get => UnitPriceTaxExclusiveAmount + UnitPriceTaxAmount; set { } }
        [XmlElement("UnitPriceTaxAmount")]
        public double? UnitPriceTaxAmount {get; set; }
        [XmlElement("LineTaxExclusiveAmount")]
        public double? LineTaxExclusiveAmount { get => UnitPriceTaxExclusiveAmount * InvoicedQuantity; set { } }
        [XmlElement("LineTaxInclusiveAmount")]
        public double? LineTaxInclusiveAmount { get => UnitPriceTaxInclusiveAmount * InvoicedQuantity; set { } }
        [XmlElement("LineTaxAmount")]
        public double? LineTaxAmount { get => UnitPriceTaxAmount * InvoicedQuantity; set { } }
        [XmlElement("ClassifiedTaxCategory")]
        public double? ClassifiedTaxCategory { get; set; }

        public void Verify()
        {
            try
            {
                Nordevio.Library.Document.Verify.NullOrVerify(OrderReference);
                Nordevio.Library.Document.Verify.NullOrVerify(DeliveryNoteReference);
                // Both item identifiers go to one Choice check, labelled with their two names.
                Nordevio.Library.Document.Verify.Choice("ItemName ItemEANCode", ItemName, ItemEANCode);
                Nordevio.Library.Document.Verify.PeriodFromToDate(PeriodFromDate, PeriodToDate);
                // The computed amounts are not checked themselves, but these required checks cover
                // the inputs they are built from.
                Nordevio.Library.Document.Verify.NotNull("InvoicedQuantity", InvoicedQuantity);
                Nordevio.Library.Document.Verify.NotNull("UnitPriceTaxExclusiveAmount", UnitPriceTaxExclusiveAmount);
                Nordevio.Library.Document.Verify.NotNull("UnitPriceTaxAmount", UnitPriceTaxAmount);
                // ClassifiedTaxCategory is checked as a required percentage value, not as a
                // category code.
                Nordevio.Library.Document.Verify.NotNullAndIsPercentage("ClassifiedTaxCategory", ClassifiedTaxCategory);
            }
            catch (InvalidValueException e)
            {
                throw e;
            }
        }
    }
}
