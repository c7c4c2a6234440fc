/*
 * Holds the amounts for one tax category. It stores the exclusive, tax and already-claimed figures
 * and derives the inclusive and difference amounts from them on each read. The derived properties
 * have empty setters, so XML output carries them but values read from input are dropped.
 */
using System;

namespace Nordevio.Library.Document.Invoice
{
    public class TaxCategorySummary : Nordevio.Library.Document.IVerifiable
    {
        [System.Xml.Serialization.XmlElement("ClassifiedTaxCategory")]
        public Nullable<double> ClassifiedTaxCategory { get; set; }

        [System.Xml.Serialization.XmlElement("TaxExclusiveAmount")]
        public Nullable<double> TaxExclusiveAmount { get; set; }

        [System.Xml.Serialization.XmlElement("TaxInclusiveAmount")]
        public Nullable<double> TaxInclusiveAmount {
            // Exclusive plus tax, so 1000 + 250 gives 1250. A null operand gives null through
            // lifted arithmetic.
            get { try { return TaxExclusiveAmount + TaxAmount; } catch { return 0; } }
            set { }
        }

        [System.Xml.Serialization.XmlElement("TaxAmount")]
        public Nullable<double> TaxAmount { get; set; }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxExclusiveAmount")]
        public Nullable<double> AlreadyClaimedTaxExclusiveAmount { get; set; }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxInclusiveAmount")]
        public Nullable<double> AlreadyClaimedTaxInclusiveAmount {
            get { try { return AlreadyClaimedTaxExclusiveAmount + AlreadyClaimedTaxAmount; } catch { return 0; } }
            set { }
        }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxAmount")]
        public Nullable<double> AlreadyClaimedTaxAmount { get; set; }

        [System.Xml.Serialization.XmlElement("DifferenceTaxExclusiveAmount")]
        public Nullable<double> DifferenceTaxExclusiveAmount {
            // Current minus already claimed, so 1000 - 400 gives 600.
            get { try { return TaxExclusiveAmount - AlreadyClaimedTaxExclusiveAmount; } catch { return 0; } }
            set { }
        }

        [System.Xml.Serialization.XmlElement("DifferenceTaxInclusiveAmount")]
        public Nullable<double> DifferenceTaxInclusiveAmount
        {
            // Built from the two derived inclusive sums, so it equals DifferenceTaxExclusiveAmount
            // plus DifferenceTaxAmount: (1000+250) - (400+100) gives 750.
            get { try { return TaxInclusiveAmount - AlreadyClaimedTaxInclusiveAmount; } catch { return 0; } }
            set { }
        }

        [System.Xml.Serialization.XmlElement("DifferenceTaxAmount")]
        public Nullable<double> DifferenceTaxAmount
        {
            get { try { return TaxAmount - AlreadyClaimedTaxAmount; } catch { return 0; } }
            set { }
        }

        /// <summary>
        /// Requires the four stored amounts and a category value accepted by
        /// NotNullAndIsPercentage; the derived amounts are not checked.
        /// </summary>
        public void Verify()
        {
            Nordevio.Library.Document.Verify.NotNullAndIsPercentage("ClassifiedTaxCategory", this.ClassifiedTaxCategory);
            Nordevio.Library.Document.Verify.NotNull("TaxExclusiveAmount", this.TaxExclusiveAmount);
            Nordevio.Library.Document.Verify.NotNull("TaxAmount", this.TaxAmount);
            Nordevio.Library.Document.Verify.NotNull("AlreadyClaimedTaxExclusiveAmount", this.AlreadyClaimedTaxExclusiveAmount);
            Nordevio.Library.Document.Verify.NotNull("AlreadyClaimedTaxAmount", this.AlreadyClaimedTaxAmount);
        }
    }
}
