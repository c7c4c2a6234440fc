/*
 * Collects the VAT breakdown rows of one receipt, checks receipt items against them and keeps a
 * running item count and total. It answers named print parameters by picking a row through a
 * selector character in the parameter name, and it writes and reads itself as a single XML element
 * whose attributes carry the rows. Rows are kept in insertion order, and that position is what
 * digit selectors refer to.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;
using TaxisDrv.Print;
using TaxisDrv.WebClient;

namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca rekapitulaciu DPH tlace uctovneho dokladu.
    /// </summary>
    public partial class TaxisDrvRekap : IXmlSerializable, ICloneable
    {
        #region Members
        /// <summary>
        /// Backing value of Zaokruhlenie; GetPrintParam turns a zero here into an empty string.
        /// </summary>
        private double roundingValue;

        /// <summary>
        /// Breakdown rows in insertion order. SetItems and ReadXml replace this list outright, and
        /// Clone gives the copy a new list that holds the same row objects.
        /// </summary>
        private List<TaxisDrvPolozkaRozpisuDPH> items;

        /// <summary>
        /// Number of receipt items passed to AddReceiptItem, including items that matched no row;
        /// WriteXml does not write it, but Clone carries it over.
        /// </summary>
        private int itemCount;

        /// <summary>
        /// Sum of NumericPrice over every item passed to AddReceiptItem; like the item count, it is
        /// kept by Clone but not by XML.
        /// </summary>
        private double totalSum;
        #endregion
        #region Constructors

        /// <summary>
        /// Konstruktor rekapitulacie DPH.
        /// </summary>
        public TaxisDrvRekap()
        {
            items = new List<TaxisDrvPolozkaRozpisuDPH>();
        }

        #endregion

        #region Properties

        /// <summary>
        /// Vracia/vklada sumu zaokruhlenia.
        /// </summary>
        public double Zaokruhlenie { get { return roundingValue; } set { roundingValue = value; } }
        #endregion

        #region Methods

        internal List<TaxisDrvPolozkaRozpisuDPH> GetItems() { return items; }

        /// <summary>
        /// Stores the caller's list itself, so later changes through either reference are seen by
        /// both.
        /// </summary>
        internal void SetItems(List<TaxisDrvPolozkaRozpisuDPH> rozpis) { items = rozpis; }

        /// <summary>
        /// Vracia polozku rozpisu DPH na urcitej pozicii.
        /// </summary>
        /// <param name="s">Retazec, z ktoreho sa zhandluje nazov premennej.</param>
        /// <param name="i">Dlzka nazvu premennej vo vstupnom retazci.</param>
        /// <returns>Polozka rozpisu DPH na urcitej pozicii.</returns>
        public TaxisDrvPolozkaRozpisuDPH DajPolozkuCezIndex(string s, int i)
        {
            // A selector position past the end of the string yields null.
            if (s.Length > i)
            {
                // The character's code picks the mode: codes 48 to 59 become positions 0 to 11, so
                // for "ABC2" with i=3, '2' is 50, giving index 2 and the third row if at least
                // three exist.
                int x = Convert.ToInt32(s[i]);

                if (x >= 48 && x <= 59)
                {
                    x -= 48;
                    if (GetItems().Count > x)
                    {
                        return GetItems()[x];
                    }
                }
                else
                {
                    // Any other character matches the first row, in list order, whose identifier
                    // starts with that character.
                    char c = s[i];

                    foreach (TaxisDrvPolozkaRozpisuDPH tpr in GetItems())
                    {
                        if (tpr.Identifikator[0] == c)
                        {
                            return tpr;
                        }
                    }
                }
            }

            return null;
        }

        /// <summary>
        /// Prida riadok rozpisu DPH bez chyby.
        /// </summary>
        /// <param name="polozka">Riadok rozpisu DPH.</param>
        public void AddRozpisDPHQuiet(TaxisDrvPolozkaRozpisuDPH polozka)
        {
            // Adding a row whose identifier is already present does nothing here.
            AddItemChecked(polozka, true);
        }

        /// <summary>
        /// Prida riadok rozpisu DPH.
        /// </summary>
        /// <param name="polozka">Riadok rozpisu DPH.</param>
        public void AddRozpisDPH(TaxisDrvPolozkaRozpisuDPH polozka)
        {
            // Adding a row whose identifier is already present throws TaxisDrvException with code
            // 1001.
            AddItemChecked(polozka, false);
        }

        /// <summary>
        /// Prida riadok rozpisu DPH.
        /// </summary>
        /// <param name="polozka">Riadok rozpisu DPH.</param>
        /// <param name="quiet">True, ak sa ma polozka s uz existujucim identifikatorom ticho preskocit namiesto vynimky.</param>
        private void AddItemChecked(TaxisDrvPolozkaRozpisuDPH polozka, bool quiet)
        {
            // Duplicates are found by exact string comparison of Identifikator across all existing
            // rows.
            foreach (TaxisDrvPolozkaRozpisuDPH d in GetItems())
            {
                if (d.Identifikator == polozka.Identifikator)
                {
                    if (quiet)
                        return;
                    else
                        throw new TaxisDrvException(1001,
                                                    string.Format(ResourceDecoder.Lookup(1840700989) + polozka.Identifikator +
                                                                  ResourceDecoder.Lookup(1840701021)));
                }
            }
            // Rows are appended, which fixes the position a digit selector will find them at.
            GetItems().Add(polozka);
        }

        internal int GetItemCount()
        {
            return itemCount;
        }

        private void SetItemCount(int count)
        {
            itemCount = count;
        }

        internal double GetTotalSum()
        {
            return totalSum;
        }

        private void SetTotalSum(double suma)
        {
            totalSum = suma;
        }

        /// <summary>
        /// The count and total go up before matching, so an item with no matching row still counts;
        /// on a match the first suitable row is marked as used and linked to the item.
        /// </summary>
        internal bool AddReceiptItem(ReceiptItem polozka)
        {
            SetItemCount(GetItemCount() + 1);
            SetTotalSum(GetTotalSum() + polozka.NumericPrice);

            foreach (TaxisDrvPolozkaRozpisuDPH p in GetItems())
            {
                // The row's rate is compared by exact double equality with the item's
                // NumericUnitPrice.
                if (p.Sadzba == polozka.NumericUnitPrice)
                {
                    // An item with no VAT level matches any row with the right rate; otherwise the
                    // levels must be equal too.
                    if (string.IsNullOrEmpty(polozka.vatLevel) || p.Uroven == polozka.vatLevel)
                    {
                        p.CountItem(polozka);
                        polozka.VatBreakdown = p;

                        return true;
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// Parametre tlace.
        /// </summary>
        /// <param name="param">Nazov tlacoveho parametra.</param>
        /// <returns>Hodnota tlacoveho parametra.</returns>
        public string GetPrintParam(string param)
        {
            // The first prefix is accepted only for seven-character names, and the character at
            // index 6 selects the row; that row's base is returned formatted, or a fixed fallback
            // text if no row is selected.
            if (param.StartsWith(ResourceDecoder.Lookup(1840701032)) && param.Length == (8 - 1))
            {
                TaxisDrvPolozkaRozpisuDPH rozpis = DajPolozkuCezIndex(param, (7 - 1));
                if (rozpis != null)
                    return rozpis.Zaklad.ToString(ResourceDecoder.Lookup(1840701051), PrintSettings.englishCulture);

                else
                    return ResourceDecoder.Lookup(1840701042);
            }
            else if (param.StartsWith(ResourceDecoder.Lookup(1840701058)) && param.Length == (7 - 1))
            {
                // The second prefix is accepted only for six-character names, selected at index 5,
                // and returns base plus VAT.
                TaxisDrvPolozkaRozpisuDPH rozpis = DajPolozkuCezIndex(param, (6 - 1));
                if (rozpis != null)
                    return (rozpis.Zaklad + rozpis.DPH).ToString(ResourceDecoder.Lookup(1840701051), PrintSettings.englishCulture);

                else
                    return ResourceDecoder.Lookup(1840701078);
            }
            else if (param.StartsWith(ResourceDecoder.Lookup(1840701095)))
            {
                // The third prefix has no length check: the character at index 3 selects the row,
                // and the character at index 4, if present, chooses between identifier ('Z') and
                // rate ('H').
                TaxisDrvPolozkaRozpisuDPH rozpis = DajPolozkuCezIndex(param, (4 - 1));
                if (rozpis != null)
                {
                    if (param.Length > (5 - 1))
                    {
                        // A fifth character other than 'Z' or 'H' falls through to the null return
                        // at the end.
                        if (param[(5 - 1)] == 'Z')
                            return rozpis.Identifikator;
                        else if (param[(5 - 1)] == 'H')
                            return rozpis.Sadzba.ToString(PrintSettings.englishCulture);
                    }
                    else
                        return rozpis.DPH.ToString(ResourceDecoder.Lookup(1840701051), PrintSettings.englishCulture);
                }
                else
                    return ResourceDecoder.Lookup(1840701117);
            }
            else
            {
                // Two different names both yield the rounding amount, empty when it is zero.
                if (param == ResourceDecoder.Lookup(1840701134))
                {
                    return Zaokruhlenie == 0
                               ? string.Empty
                               : Zaokruhlenie.ToString(ResourceDecoder.Lookup(1840701051), PrintSettings.englishCulture);
                }
                else if (param == ResourceDecoder.Lookup(1840701147))
                {
                    return Zaokruhlenie == 0
                               ? string.Empty
                               : Zaokruhlenie.ToString(ResourceDecoder.Lookup(1840701051), PrintSettings.englishCulture);
                }
            }
            // Unrecognized names end here with null.
            return null;
        }
        #endregion
        #region XML serializable

        /// <summary>
        /// No XML Schema.
        /// </summary>
        /// <returns>-</returns>
        public XmlSchema GetSchema()
        {
            return null;
        }

        /// <summary>
        /// Deserializes an instance of <see cref="TaxisDrvRekap" /> from XML stream.
        /// </summary>
        /// <param name="reader">XML reader to read from.</param>
        public void ReadXml(XmlReader reader)
        {
            // Nodes are skipped until the first element with the expected name; only that element
            // is read.
            while (reader.Read())
            {
                if (reader.Name == ResourceDecoder.Lookup(1840691866))
                {
                    // Capacity is the attribute count minus the two attributes WriteXml writes
                    // besides the rows.
                    SetItems(new List<TaxisDrvPolozkaRozpisuDPH>(reader.AttributeCount - 2));

                    while (reader.MoveToNextAttribute())
                    {
                        // Attributes whose name starts with 'r' are parsed as rows; a row saved as
                        // an empty string, for example one with zero base and zero VAT, gets no
                        // identifier and is dropped.
                        if (reader.Name[0] == 'r')
                        {
                            TaxisDrvPolozkaRozpisuDPH rozpis = new TaxisDrvPolozkaRozpisuDPH(reader.Value);
                            if (!string.IsNullOrEmpty(rozpis.Identifikator))
                            {
                                GetItems().Add(rozpis);
                            }
                        }
                        else if (reader.Name == ResourceDecoder.Lookup(1840701161))
                        {
                            Zaokruhlenie = Convert.ToDouble(reader.Value, PrintSettings.englishCulture);
                        }
                    }
                    // Returns from the attributes to the element, then two Reads move the reader
                    // past it before stopping, so the caller resumes after this element.
                    reader.MoveToElement();
                    reader.Read(); reader.Read();
                    break;
                }
            }
        }

        /// <summary>
        /// Serializes a <see cref="TaxisDrvRekap" /> instance to an XML stream.
        /// </summary>
        /// <param name="writer">XML writer where to write the instance.</param>
        public void WriteXml(XmlWriter writer)
        {
            // Everything goes into one element whose attributes are the rows and the rounding
            // amount.
            writer.WriteStartElement(ResourceDecoder.Lookup(1840691866));

            writer.WriteAttributeString(ResourceDecoder.Lookup(1840701153), ResourceDecoder.Lookup(1840684977));

            for (int i = 0; i != GetItems().Count; i++)
            {
                // Unused rows with zero base and VAT are left out; the name suffix keeps the list
                // index, so the numbering can have gaps.
                if (GetItems()[i].GetUsageCount() > 0 || GetItems()[i].Zaklad != 0 || GetItems()[i].DPH != 0)
                    writer.WriteAttributeString(ResourceDecoder.Lookup(1840701177) + i, GetItems()[i].ToString());
            }
            // Rounding is always written, using PrintSettings.englishCulture so ReadXml can parse
            // it back with the same culture.
            writer.WriteAttributeString(ResourceDecoder.Lookup(1840701161), Zaokruhlenie.ToString(PrintSettings.englishCulture));

            writer.WriteEndElement();
        }

        #endregion
        /// <summary>
        /// Vracia riadky rozpisu DPH.
        /// </summary>
        public IEnumerable<TaxisDrvPolozkaRozpisuDPH> GetRozpisDPH()
        {
            // Lazily walks the live list; adding to the list while this is being enumerated makes
            // List throw InvalidOperationException.
            foreach (TaxisDrvPolozkaRozpisuDPH tdpr in items)
            {
                yield return tdpr;
            }
        }

        /// <summary>
        /// Vrati celkovu sumu.
        /// </summary>
        public double GetTotal()
        {
            return GetTotalSum();
        }

        /// <summary>
        /// Vrati pocet poloziek.
        /// </summary>
        public int GetPocetPoloziek()
        {
            return GetItemCount();
        }

        #region ICloneable Members

        /// <summary>
        /// The copy has its own list but shares the row objects, so usage counts incremented
        /// through either object are seen by both.
        /// </summary>
        public object Clone()
        {
            TaxisDrvRekap obj = new TaxisDrvRekap();

            obj.Zaokruhlenie = Zaokruhlenie;
            obj.GetItems().AddRange(GetRozpisDPH());
            obj.SetItemCount(GetItemCount());
            obj.SetTotalSum(GetTotalSum());

            return obj;
        }

        #endregion

        /// <summary>
        /// Returns the identifier of the first row whose rate is exactly d, or a fixed fallback
        /// text when none matches.
        /// </summary>
        internal string FindIdentifierByRate(double d)
        {
            foreach (TaxisDrvPolozkaRozpisuDPH p in GetItems())
            {
                if (p.Sadzba == d)
                {
                    return p.Identifikator;
                }
            }
            return ResourceDecoder.Lookup(1840687564);
        }
    }
    #endregion
}
