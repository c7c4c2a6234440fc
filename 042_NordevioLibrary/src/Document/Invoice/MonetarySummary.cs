/*
 * Rolls the per-category tax summaries of an invoice up into invoice-wide totals for XML output.
 * Each total walks the linked invoice's TaxCategorySummaries on every read and sums one field of
 * each entry, so nothing is cached and later edits to the summaries show up at once. Only the
 * rounding and deposit amounts are stored; PayableAmount combines them with the summed inclusive
 * difference.
 */
using System;

namespace Nordevio.Library.Document.Invoice
{
    public class MonetarySummary : Nordevio.Library.Document.IVerifiable
    {
        /// <summary>
        /// Excluded from XML, so after deserialization it stays null until assigned, and while it
        /// is null every total below sums an empty list and returns 0.
        /// </summary>
        [System.Xml.Serialization.XmlIgnore]
        public InvoiceBase Invoice { get; set; }

        /// <summary>
        /// Not public, so XmlSerializer does not write it. When Invoice is null it falls back to an
        /// empty list, so the totals yield 0 instead of failing.
        /// </summary>
        TaxCategorySummaries TaxCategorySummaries { get { return Invoice != null ? Invoice.TaxCategorySummaries : EmptyList; } set { } }
        TaxCategorySummaries emptyList;
        TaxCategorySummaries EmptyList
        {
            get
            { if (emptyList == null) emptyList = new TaxCategorySummaries(); return emptyList; }
        }

        /// <summary>
        /// The running total starts at 0, so an empty list gives 0. Lifted Nullable addition means
        /// one null entry makes the result null for good: entries 1000, null and 500 give null.
        /// </summary>
        [System.Xml.Serialization.XmlElement("TaxExclusiveAmount")]
        public Nullable<double> TaxExclusiveAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.TaxExclusiveAmount;
                }

                return amount;
            }
            // XmlSerializer only writes public properties that have both get and set, so this
            // empty setter lets the computed sum be emitted. A value read back from XML is
            // discarded, as it is for every derived total here.
            set { }
        }

        [System.Xml.Serialization.XmlElement("TaxInclusiveAmount")]
        public Nullable<double> TaxInclusiveAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.TaxInclusiveAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("TaxAmount")]
        public Nullable<double> TaxAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.TaxAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxExclusiveAmount")]
        public Nullable<double> AlreadyClaimedTaxExclusiveAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.AlreadyClaimedTaxExclusiveAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxInclusiveAmount")]
        public Nullable<double> AlreadyClaimedTaxInclusiveAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.AlreadyClaimedTaxInclusiveAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("AlreadyClaimedTaxAmount")]
        public Nullable<double> AlreadyClaimedTaxAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.AlreadyClaimedTaxAmount;
                }

                return amount;
            }
            set { }
        }

        /// <summary>
        /// Each entry holds its own exclusive amount minus its already-claimed amount, so this
        /// equals TaxExclusiveAmount minus AlreadyClaimedTaxExclusiveAmount: 1000 minus 400 gives
        /// 600.
        /// </summary>
        [System.Xml.Serialization.XmlElement("DifferenceTaxExclusiveAmount")]
        public Nullable<double> DifferenceTaxExclusiveAmount
        {
            get
            { 
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.DifferenceTaxExclusiveAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("DifferenceTaxInclusiveAmount")]
        public Nullable<double> DifferenceTaxInclusiveAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.DifferenceTaxInclusiveAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("DifferenceTaxAmount")]
        public Nullable<double> DifferenceTaxAmount
        {
            get
            {
                Nullable<double> amount = 0;
                foreach (TaxCategorySummary tcs in TaxCategorySummaries.TaxCategorySummary)
                {
                    amount += tcs.DifferenceTaxAmount;
                }

                return amount;
            }
            set { }
        }

        [System.Xml.Serialization.XmlElement("PayableRoundingAmount")]
        public Nullable<double> PayableRoundingAmount { get; set; }

        [System.Xml.Serialization.XmlElement("PaidDepositsAmount")]
        public Nullable<double> PaidDepositsAmount { get; set; }

        [System.Xml.Serialization.XmlElement("PayableAmount")]
        public Nullable<double> PayableAmount {
            // The inclusive difference minus deposits plus rounding, so 1250 - 200 + 0.5 gives
            // 1050.5. A null deposit or rounding amount makes the result null, and an exception
            // raised while summing the categories is caught and reported as 0.
            get { try { return DifferenceTaxInclusiveAmount - PaidDepositsAmount + PayableRoundingAmount; } catch { return 0; } }
            set { }
        }

        /// <summary>
        /// Checks only the two stored amounts, by field name; the derived totals are not checked
        /// here.
        /// </summary>
        public void Verify()
        {
            Nordevio.Library.Document.Verify.NotNull("PayableRoundingAmount", this.PayableRoundingAmount);
            Nordevio.Library.Document.Verify.NotNull("PaidDepositsAmount", this.PaidDepositsAmount);
        }
    }
}
