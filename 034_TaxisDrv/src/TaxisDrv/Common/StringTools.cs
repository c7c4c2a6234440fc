/*
 * Provides RemoveDiacritics, a private helper that decomposes text to Unicode form D, drops every
 * non-spacing mark and recomposes to form C, so "čaj" becomes "caj". Characters with no
 * decomposition, such as 'ł', pass through unchanged.
 */
using System;
using System.Linq;
using System.Text;

namespace TaxisDrv.Common
{
    public class StringTools
    {
        #region Konstruktory
        public StringTools() { }
        #endregion

        private static string RemoveDiacritics(string stIn)
        {
            string stFormD = stIn.Normalize(NormalizationForm.FormD);
            StringBuilder sb = new StringBuilder();

            foreach (char t in stFormD)
            {
                System.Globalization.UnicodeCategory uc = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(t);
                if (uc != System.Globalization.UnicodeCategory.NonSpacingMark)
                {
                    sb.Append(t);
                }
            }

            return (sb.ToString().Normalize(NormalizationForm.FormC));
        }

    }
}
