/*
 * Carries a receipt's print parameters and VAT summary in a form that serializes to XML under
 * short element names, and moves them between that form and a DataMessage. The DataMessage
 * constructor collects header and per-item parameters and records each item's out-of-VAT flag and
 * VAT level under reserved keys. SetParams writes them back, either stripping the reserved keys
 * (load) or filling them in from the items. FromXml and ToXml convert to and from the serialized
 * text.
 */
using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Xml;
using TaxisDrv.Tools;
using TaxisDrv.WebClient;

namespace TaxisDrv.Print
{
    [XmlRoot("PP")]
    public class PrintParamsStore
    {
        /// <summary>
        /// Common beginning of the three reserved keys below.
        /// </summary>
        public const String EPSUFFIX = "T_X_";
        public const String KEY_OUT_OF_VAT = "T_X_OOV";
        public const String KEY_VAT_LVL = "T_X_VLVL";
        public const String KEY_PCK_AMOUNT = "T_X_PCK";

        private TaxisDrvRekap _rekapitulacia;
        private PrintParams _headerParams;
        private PrintParams[] _itemParams;

        public PrintParamsStore()
        { 
        }

        public PrintParamsStore(DataMessage dm)
        {
            this.Rekapitulacia = dm.VatSummary;
            this.HeaderParams = dm.PrintParams;

            if (dm.items != null && dm.items.Count > 0)
            {
                this.ItemParams = new PrintParams[dm.items.Count];
                for (int i = 0; i != dm.items.Count; i++)
                {
                    this.ItemParams[i] = dm.items[i].PrintParams;

                    // Stored as "1" or "0" so SetParams can read it back with an integer parse.
                    this.ItemParams[i][KEY_OUT_OF_VAT] = dm.items[i].outOfVAT ? "1" : "0"; // outOfVat

                    // A null or empty VAT level writes no key, and SetParams then leaves the
                    // item's vatLevel as it is.
                    if (!String.IsNullOrEmpty(dm.items[i].vatLevel))
                    {
                        this.ItemParams[i][KEY_VAT_LVL] = dm.items[i].vatLevel; // VAT LEVEL
                    }
                }
            }
        }

        [XmlElement("R")]
        public TaxisDrvRekap Rekapitulacia
        {
            get { return this._rekapitulacia; }
            set { this._rekapitulacia = value; }
        }

        [XmlElement("HP")]
        public PrintParams HeaderParams
        {
            get { return this._headerParams; }
            set { this._headerParams = value; }
        }

        [XmlElement("IP")]
        public PrintParams[] ItemParams
        {
            get { return this._itemParams; }
            set { this._itemParams = value; }
        }

        /// <summary>
        /// Any deserialization failure yields an empty store with all three parts null instead of
        /// an exception.
        /// </summary>
        public static PrintParamsStore FromXml(String xml)
        {
            try
            {
                return (PrintParamsStore)StringSerializer.Deserialize(xml, typeof(PrintParamsStore));
            }
            catch (Exception)
            {
                PrintParamsStore store = new PrintParamsStore();
                store.HeaderParams = null;
                store.ItemParams = null;
                store.Rekapitulacia = null;

                return store;
            }
        }

        public string ToXml()
        {
            return StringSerializer.Serialize(this, true);
        }

        /// <summary>
        /// With load true, the reserved keys are read into each item and then removed from the
        /// parameters. With load false they are kept, and any that are missing are added from the
        /// item's fields. Items must match ItemParams one to one by position.
        /// </summary>
        public void SetParams(DataMessage dm, Boolean load)
        {
            // Assigned even when null, so a store from a failed FromXml clears the message's VAT
            // summary.
            dm.VatSummary = this.Rekapitulacia;

            if (this.HeaderParams != null)
            {
                // The package amount key is dropped from the header parameters in both modes.
                if (this.HeaderParams.ContainsKey(KEY_PCK_AMOUNT))
                    this.HeaderParams.Remove(KEY_PCK_AMOUNT);

                dm.PrintParams = this.HeaderParams;
            }

            if (this.ItemParams != null && this.ItemParams.Length > 0)
            {
                // A count mismatch throws rather than pairing parameters with the wrong items.
                if (dm.items != null && dm.items.Count != this.ItemParams.Length)
                    throw new Exception("Polozky s cenami nemaju rovanky pocet vnutornych tlacovych atributov ("
                        + dm.items.Count + " != " + this.ItemParams.Length + ")");

                for (int i = 0; i != dm.items.Count; i++)
                {
                    if (this.ItemParams[i].ContainsKey(KEY_OUT_OF_VAT))
                    {
                        int outvat_val;
                        // Example: "1" or "2" gives true and "0" gives false. A non-number such as
                        // "True" falls back to Convert.ToBoolean, which throws on text it cannot
                        // read.
                        if (Int32.TryParse(this.ItemParams[i][KEY_OUT_OF_VAT], out outvat_val))
                        {
                            dm.items[i].outOfVAT = outvat_val > 0;
                        }
                        else
                        {
                            dm.items[i].outOfVAT = Convert.ToBoolean(this.ItemParams[i][KEY_OUT_OF_VAT]);
                        }
                        if (load)
                        {
                            this.ItemParams[i].Remove(KEY_OUT_OF_VAT);
                        }
                    }
                    else
                    {
                        if (!load)
                        {
                            this.ItemParams[i].Add(KEY_OUT_OF_VAT, (dm.items[i].outOfVAT ? 1 : 0).ToString());
                        }
                    }

                    if (this.ItemParams[i].ContainsKey(KEY_VAT_LVL))
                    {
                        dm.items[i].vatLevel = this.ItemParams[i][KEY_VAT_LVL];
                        if (load)
                        {
                            this.ItemParams[i].Remove(KEY_VAT_LVL);
                        }
                    }
                    else
                    {
                        if (!load && !String.IsNullOrEmpty(dm.items[i].vatLevel))
                        {
                            this.ItemParams[i].Add(KEY_VAT_LVL, dm.items[i].vatLevel);

                        }
                    }

                    // The item ends up holding this store's parameter object, with whatever
                    // reserved keys the mode left in it.
                    dm.items[i].PrintParams = this.ItemParams[i];
                }
            }
        }
    }
}
