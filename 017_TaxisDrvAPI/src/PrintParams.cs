/*
 * A string dictionary of print parameters whose keys must match a fixed pattern before they are
 * added. It writes itself as one XML element with one attribute per non-null value, and it
 * converts to and from the DLL's TaxisDrv.PrintParams, with the check running again when a
 * DLL-side dictionary is read back.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using System.Xml;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda modelujúca parametre vypísaného pokladničného dokladu.
    /// </summary>
    public partial class PrintParams : SerializableDictionary
    {
        #region Konštruktor

        /// <summary>
        /// Konštruktor.
        /// </summary>
        public PrintParams() : base()
        {}
        #endregion

        private void CheckComponentName(string value)
        {
            // A key must be a hash sign followed by 1 to 12 characters from the listed set, so
            // #SUMA passes while SUMA, or a hash sign followed by 13 characters, throws a plain
            // Exception.
            if (!Regex.IsMatch(value, @"^#[A-ZŇĎŠČŽĆĹĽa-zňďščžćľĺáéňúíÁÉÚŮÓĚŤĄĘĐŁŻŻŹŃŚÐ ¨ˇ²±³ß´^¸,.?!;:§+0-9/()=%'_~°˛*÷×Ö$@€&#{}]{1,12}$"))
                throw new Exception("The name " + value + " is not valid PrintParams key!It must follow the pattern: PrintParams key must be only one word and its length cannot be more than 12 letters!");
        }

        /// <summary>
        /// Prida zoznam parametrov.
        /// </summary>
        /// <param name="dic">zoznam parametrov</param>
        /// <returns>pocet pridanych parametrov</returns>
        public int Add(IDictionary<string, string> dic)
        {
            // Pairs are added one at a time, so a bad key throws after the earlier pairs are
            // already stored, and the count equals the input size only when all succeed.
            int count = 0;
            foreach (KeyValuePair<string, string> keyValuePair in dic)
            {
                this.Add(keyValuePair.Key, keyValuePair.Value);
                count++;
            }
            return count;
        }

        /// <summary>
        /// Prida parameter vypisu.
        /// </summary>
        /// <param name="key">kluc</param>
        /// <param name="value">hodnota</param>
        public void Add(string key, string value)
        {
            // The key is checked before it reaches the base dictionary.
            CheckComponentName(key);
            base.Add(key, value);
        }

        /// <summary>
        /// Prida parameter vypisu.
        /// </summary>
        /// <param name="key">kluc</param>
        /// <param name="value">hodnota</param>
        /// <returns>Pridane parametre vypisu</returns>
        public PrintParams AddPrintParam(string key, string value)
        {
            this.Add(key, value);
            return this;
        }

        /// <summary>
        /// Zapise parametre vypisu ako XML element.
        /// </summary>
        /// <param name="xtw">XML writer</param>
        /// <param name="itemName">nazov elementu</param>
        public  void ToXml(XmlWriter xtw, string itemName)
        {
            // An empty dictionary writes no element at all.
            if (this.Count > 0)
            {
                xtw.WriteStartElement(itemName);
                foreach (KeyValuePair<string, string> keyValuePair in this)
                {
                    // A null value is skipped, so that key writes no attribute.
                    if (keyValuePair.Value != null)
                        xtw.WriteAttributeString(keyValuePair.Key, keyValuePair.Value);
                }
                xtw.WriteEndElement();
            }
        }

        internal TaxisDrv.PrintParams ToTaxisDrvPrintParams()
        {
            // Each pair is copied as it is into a new DLL-side object.
            TaxisDrv.PrintParams taxisDrvPrintParams = new TaxisDrv.PrintParams();
            foreach (KeyValuePair<string, string> keyValuePair in this)
            {
                taxisDrvPrintParams.Add(keyValuePair.Key, keyValuePair.Value);
            }
            return taxisDrvPrintParams;
        }

        internal static PrintParams FromTaxisDrvPrintParams(TaxisDrv.PrintParams printParams)
        {
            PrintParams rPrintParams = new PrintParams();
            foreach (KeyValuePair<string, string> keyValuePair in printParams)
            {
                // Goes through Add, so each key coming from the DLL side is checked against the
                // pattern and can throw.
                rPrintParams.Add(keyValuePair.Key, keyValuePair.Value);
            }
            return rPrintParams;
        }
    }
}
