using System;
using TaxisDrv.Print;
using WS = TaxisDrv.WebClient;

namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca polozku rozpisu DPH.
    /// </summary>
    public class TaxisDrvPolozkaRozpisuDPH : ICloneable
    {
        #region Members

        /// <summary>
        /// Counts the receipt items that CountItem has assigned to this VAT line. A non-zero count
        /// makes WriteXml keep the line even when its base and tax are zero.
        /// </summary>
        private int usageCount;

        #endregion

        #region Properties

        /// <summary>
        /// Vracia/vklada zaklad dane.
        /// </summary>
        public double Zaklad { get; set; }

        /// <summary>
        /// Vracia/vklada sumu dane.
        /// </summary>
        public double DPH { get; set; }

        /// <summary>
        /// Vracia/vklada sadzbu DPH.
        /// </summary>
        public double Sadzba { get; set; }

        /// <summary>
        /// Vracia/vklada uroven sadzby DPH.
        /// </summary>
        public string Uroven { get; set; }

        /// <summary>
        /// Vracia/vklada identifikator polozky.
        /// </summary>
        public string Identifikator { get; set; }

        #endregion

        #region ctors

        /// <summary>
        /// Konstruktor polozky rozpisu DPH.
        /// </summary>
        public TaxisDrvPolozkaRozpisuDPH()
        {
        }

        /// <summary>
        /// Konstruktor polozky rozpisu DPH.
        /// </summary>
        /// <param name="s">Retazec polozky rozpisu DPH.</param>
        public TaxisDrvPolozkaRozpisuDPH(string s)
        {
            if (!string.IsNullOrEmpty(s))
            {
                // The expected format is "base|vat|rate|level|id", which ToString produces. A
                // string with fewer than five parts throws IndexOutOfRangeException. An empty or
                // null string leaves every property at its default.
                string[] args = s.Split(new char[] {'|'});
                // The numbers are parsed with the fixed culture that ToString uses, so a value
                // written on one machine reads back the same on another.
                Zaklad = Convert.ToDouble(args[0], PrintSettings.englishCulture);
                DPH = Convert.ToDouble(args[1], PrintSettings.englishCulture);
                Sadzba = Convert.ToDouble(args[2], PrintSettings.englishCulture);
                Uroven = args[3];
                Identifikator = args[4];
            }
        }
        #endregion

        #region public methods
        /// <summary>
        /// Konvertuje polozku rozpisu DPH na retazec.
        /// </summary>
        /// <returns>Retazec polozky rozpisu DPH.</returns>
        public override string ToString()
        {
            // A line with zero base and zero tax turns into an empty string. The string
            // constructor turns that back into a line with a null Identifikator.
            if (Zaklad == 0 && DPH == 0)
            {
                return string.Empty;
            }
            else
            {
                return Zaklad.ToString(PrintSettings.englishCulture) + '|' +
                       DPH.ToString(PrintSettings.englishCulture) + '|' +
                       Sadzba.ToString(PrintSettings.englishCulture) + '|' + Uroven +
                       '|' + Identifikator;
            }
        }
        #endregion
        #region Internal methods

        internal int GetUsageCount()
        {
            return usageCount;
        }

        private void SetUsageCount(int count)
        {
            usageCount = count;
        }

        /// <summary>
        /// The item itself is ignored; only the count goes up, and the result is always true.
        /// </summary>
        internal bool CountItem(WS.ReceiptItem polozka)
        {
            SetUsageCount(GetUsageCount() + 1);

            return true;
        }

        #endregion

        #region ICloneable Members

        public object Clone()
        {
            // This is a shallow copy, which also copies usageCount.
            return MemberwiseClone();
        }

        #endregion
    }

    #endregion
}
