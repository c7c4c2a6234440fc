/*
 * Holds one receipt line as caller-supplied strings, plus VAT-breakdown and numeric values, and
 * gives them to printing and reporting. GetParam maps a print field name to one of the string
 * fields through a static lookup built on first use. Names it does not know are looked up in the
 * item's PrintParams collection. calcUnitPrice derives a unit price from price and quantity when
 * none was supplied and stores the result in unitPrice, so later GetParam("UnitPrice") or
 * getUnitPrice calls see the computed value.
 */
using System;
using System.Collections.Generic;

using TaxisDrv.Utils;
using TaxisDrv.Print;

namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Vstupny format
    /// itemType
    /// name
    /// referenceReceiptId
    /// price
    /// quantity
    /// vatRate
    /// ...specialRegulation
    /// </summary>
    public partial class ReceiptItem
    {
        /// <summary>
        /// Shared by every instance, this map links a print field name to a case number in
        /// GetParam's switch; it is created on the first GetParam call with a non-null name.
        /// </summary>
        private static Dictionary<string, int> paramIndexes;

        internal int vatLevelIndex;

        /// <summary>
        /// When set, GetParam returns its Identifikator as the VAT code for the special format
        /// value, unless the item is out of VAT.
        /// </summary>
        internal TaxisDrvPolozkaRozpisuDPH VatBreakdown;

        internal ReceiptItemType ItemKind;

        public string itemType;

        public string printItemType;

        public string name;

        public string referenceReceiptId;

        public string voucherNumber;

        public string price;

        public string quantity;

        public string vatRate;

        internal double NumericQuantity;

        internal double NumericPrice;

        internal double NumericUnitPrice;

        public string sellerId;

        public string sellerIdType;

        public string specialRegulation;

        public string unitPrice;

        /// <summary>
        /// When true, GetParam reports the VAT code as "X" whatever the format, vatRate or
        /// VatBreakdown.
        /// </summary>
        public bool outOfVAT;

        public string vatLevel;

        /// <summary>
        /// Set and read only through the accessor pair below.
        /// </summary>
        private DataMessage dataMessage;

        /// <summary>
        /// Extra named print values that GetParam consults when a name is not one of the fixed
        /// fields.
        /// </summary>
        public PrintParams PrintParams = new PrintParams();

        public ReceiptItem()
        {
        }

        internal DataMessage GetDataMessage()
        {
            return this.dataMessage;
        }

        internal void SetDataMessage(DataMessage dataMessage)
        {
            this.dataMessage = dataMessage;
        }

        /// <summary>
        /// Vrati parameterPola pre tlac
        /// </summary>
        public string GetParam(string param, string format, PrintSettings ps)
        {
            // A null name skips the fixed-field lookup and goes straight to the PrintParams check.
            if (param != null)
            {
                Dictionary <string, int> dictionary;
                // The map is built once and reused; its numbers must stay in step with the case
                // labels in the switch below, or a name will return the wrong field.
                if (ReceiptItem.paramIndexes == null)
                {
                    dictionary = new Dictionary<string, int>(10);
                    dictionary.Add("Name", 0);
                    dictionary.Add("Price", 1);
                    dictionary.Add("VATCode", 2);
                    // The quantity field is keyed by the PrintConstants value, so print templates
                    // must use that same name rather than a literal.
                    dictionary.Add(PrintConstants.REF_BLOCK_QUANTITY, 3);
                    dictionary.Add("ReferenceReceiptId", 4);
                    dictionary.Add("VoucherNumber", 5);
                    dictionary.Add("SpecialRegulation", 6);
                    dictionary.Add("SellerId", 7);
                    dictionary.Add("SellerIdType", 8);
                    dictionary.Add("UnitPrice", 9);
                    ReceiptItem.paramIndexes = dictionary;
                }

                int num;
                // A matched name always returns from the switch, even when the field is null; only
                // unmatched names fall through to PrintParams.
                if (ReceiptItem.paramIndexes.TryGetValue(param, out num))
                {
                    switch (num)
                    {
                        case 0:
                            return this.name;
                        case 1:
                            return this.price;
                        // VAT code. An out-of-VAT item gives "X" on every branch. Otherwise the
                        // special format value selects the breakdown identifier, or "X" when no
                        // breakdown is attached, and any other or empty format gives the raw
                        // vatRate. Example: outOfVAT false and VatBreakdown null with that format
                        // gives "X"; the same item with an empty format gives vatRate.
                        case 2:
                            if (!string.IsNullOrEmpty(format))
                            {
                                if (format == "C6008B2CA6F9DB93D53BF2DAE04767FE8")
                                {
                                    if (this.outOfVAT)
                                    {
                                        return "X";
                                    }
                                    else if (this.VatBreakdown != null)
                                    {
                                        return this.VatBreakdown.Identifikator;
                                    }
                                    else
                                    {
                                        return "X";
                                    }
                                }
                                else if (this.outOfVAT)
                                {
                                    return "X";
                                }
                                else
                                {
                                    return this.vatRate;
                                }
                            }
                            else if (this.outOfVAT)
                            {
                                return "X";
                            }
                            else
                            {
                                return this.vatRate;
                            }

                        case 3:
                            return this.quantity;
                        case 4:
                            return this.referenceReceiptId;
                        case 5:
                            return this.voucherNumber;
                        case 6:
                            return this.specialRegulation;
                        case 7:
                            return this.sellerId;
                        case 8:
                            return this.sellerIdType;
                        // The unit price is derived on demand, and as a side effect it may be
                        // stored into unitPrice.
                        case 9:
                            return this.calcUnitPrice();
                    }
                }
                
            }

            if (this.PrintParams.ContainsKey(param))
            {
                return this.PrintParams[param];
            }
            return null;
        }

        /// <summary>
        /// Skonvertuje polozku do formatu: polozka+mnostvo+dph+cena
        /// </summary>
        public string toReportString()
        {
            // Fields are joined in the order name, quantity, vatRate, price. Null fields become
            // empty strings, and values are not escaped, so a ';' inside a field adds an extra
            // separator.
            return name + ";" + quantity + ";" + vatRate + ";" + price;
        }

        public string getItemType()
        {
            return this.itemType;
        }

        public string getName()
        {
            return this.name;
        }

        public string getReferenceReceiptId()
        {
            return this.referenceReceiptId;
        }

        public string getPrice()
        {
            return this.price;
        }

        public string getUnitPrice()
        {
            return this.unitPrice;
        }

        public string getQuantity()
        {
            return this.quantity;
        }

        public string getVatRate()
        {
            return this.vatRate;
        }

        public string getSpecialRegulation()
        {
            return this.specialRegulation;
        }

        /// <summary>
        /// Vypocita jednotkovu cenu polozky, ak sa da
        /// </summary>
        public string calcUnitPrice()
        {
            // A supplied unitPrice is returned unchanged, without reformatting to two decimals.
            if (!string.IsNullOrEmpty(this.unitPrice))
            {
                return this.unitPrice;
            }

            try
            {
                // Both strings are parsed with PrintSettings.englishCulture, and the output is
                // formatted with it too, so input and output agree on the decimal separator.
                double num = global::System.Convert.ToDouble(this.quantity, PrintSettings.englishCulture);
                double num2 = global::System.Convert.ToDouble(this.price, PrintSettings.englishCulture);
                // A zero or negative quantity leaves the total as the unit price. Example: price
                // "10.00" with quantity "4" gives "2.50"; quantity "0" gives "10.00".
                if (num > 0)
                {
                    num2 /= num;
                }

                // The result is cached, so later calls return it through the first check above.
                this.unitPrice = num2.ToString("0.00", PrintSettings.englishCulture);
                return this.unitPrice;
            }
            catch (global::System.Exception)
            {
                // A malformed number returns "0.00" without caching, so the next call tries the
                // parse again.
                return "0.00";
            }
        }
    }
}	
