using System;
using System.Globalization;

namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Provides utilities for transforming of data.
    /// </summary>
    public class MessageUtils
    {
        /// <summary>
        /// Converts string of normalized datetime (from or to server) to datetime. Result is in datetime format.
        /// </summary>
        /// <param name="time">Normalized datetime.</param>
        /// <returns>A DateTime equivalent to normalized datetime.</returns>
        public static DateTime getDatetimeFromNormalizedString(string time)
        {
            // The string is parsed with the same format that `getDatetimeAsNormalizedString`
            // writes. Note that text produced by that method ends in "Z" after it has been cut to
            // 22 characters.
            return DateTime.ParseExact(time, ResourceDecoder.Lookup(1840702554), CultureInfo.CurrentCulture);
        }

        /// <summary>
        /// Converts datetime to normalized datetime.
        /// </summary>
        /// <param name="time">DateTime.</param>
        /// <returns>A normalized datetime.</returns>
        public static String getDatetimeAsNormalizedString(DateTime time)
        {
            String xs = time.ToString(ResourceDecoder.Lookup(1840702554));
            // Only the first 22 formatted characters are kept, followed by a literal "Z". The time
            // is not converted to UTC. If the format yields fewer than 22 characters, `Substring`
            // throws `ArgumentOutOfRangeException`.
            xs = xs.Substring(0, 22) + "Z";
            return xs;
        }

        /// <summary>
        /// Converts current datetime to normalized datetime
        /// </summary>
        /// <returns>A normalized datetime.</returns>
        public static String getDatetimeAsNormalizedString()
        {
            return MessageUtils.getDatetimeAsNormalizedString(DateTime.Now);
        }

        /// <summary>
        /// Converts normalized datetime to long. Not implemented, always throws.
        /// </summary>
        /// <param name="dttm">Normalized datetime.</param>
        /// <returns>A long repesentedtion od normalized datetime.</returns>
        public static long getNormalizedDatetimeAsLong(string dttm) {
            // This method always throws, whatever input it is given.
            throw new Exception("not implemented");
        }

        /// <summary>
        /// Converts normalized datetime to string using current culture info.
        /// </summary>
        /// <param name="dttm">Normalized datetime.</param>
        /// <returns>A string with examined datetime.</returns>
        public static string getNormalizedDatetimeAsString(string dttm) {
            // Exactly seven fractional digits and a trailing "Z" are required. Any other form
            // throws `FormatException`.
            return DateTime.ParseExact(dttm, "yyyy-MM-ddTHH:mm:ss.fffffffZ", CultureInfo.CurrentCulture).ToString("yyyy.MM.dd HH:mm:ss");
        }

        /// <summary>
        /// Converts datetime to string using current culture info.
        /// </summary>
        /// <param name="time">DateTime.</param>
        /// <returns>A string with examined datetime.</returns>
        public static string getDatetimeAsString(DateTime time) {
            return time.ToString("yyyy.MM.dd HH:mm:ss");
        }

        /// <summary>
        /// Converts current datetime to string using current culture info.
        /// </summary>
        /// <returns>A string with examined datetime.</returns>
        public static string getDatetimeAsString() {
            return MessageUtils.getDatetimeAsString(System.DateTime.Now);
        }

        /// <summary>
        /// Converts string with number to decimal.
        /// </summary>
        /// <param name="value">String with number. Number delimiter '.' or ','.</param>
        /// <returns>A decimal.</returns>
        public static decimal getDecimalFromString(string value) {
            // Both ',' and '.' are mapped to the current culture's separator before parsing. For
            // example, "1,5" becomes "1.5" when the separator is '.'. Cultures with any other
            // separator get the string unchanged. A value that uses both characters, such as
            // "1,234.5", ends up with two separators and fails to parse.
            if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ".") {
                value = value.Replace(',', '.');
            } else if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",") {
                value = value.Replace('.', ',');
            }
            return Convert.ToDecimal(value);
        }

        /// <summary>
        /// Converts string with number to double.
        /// </summary>
        /// <param name="value">String with number. Number delimiter '.' or ','.</param>
        /// <returns>A double.</returns>
        public static double getDoubleFromString(string value) {
            if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ".") {
                value = value.Replace(',', '.');
            } else if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",") {
                value = value.Replace('.', ',');
            }
            return Convert.ToDouble(value);
        }

        /// <summary>
        /// Converts string with number to float.
        /// </summary>
        /// <param name="value">String with number. Number delimiter '.' or ','.</param>
        /// <returns>A float.</returns>
        public static float getFloatFromString(string value) {
            if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ".") {
                value = value.Replace(',', '.');
            } else if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",") {
                value = value.Replace('.', ',');
            }
            return Convert.ToSingle(value);
        }

        /// <summary>
        /// Converts string to int.
        /// </summary>
        /// <param name="value">String with number.</param>
        /// <returns>A int.</returns>
        public static int getIntFromString(string value)
        {
            // Parsing follows the current culture. Null gives 0, and text that is not a whole
            // number throws.
            return Convert.ToInt32(value);
        }

        /// <summary>
        /// Returns numbers of decimal places (after decimal delimiter).
        /// </summary>
        /// <param name="value">Decimal number.</param>
        /// <returns>Numbers of decimal places (after decimal delimiter).</returns>
        public static int getDecimalPlaces(decimal value) {
            // Every ',' is turned into '.' first, so the count is the same in any culture. Decimal
            // keeps its scale, so 12.500m gives "12.500" and returns 3, while 12m returns 0.
            String decimalAsString =value.ToString().Replace(',', '.');
            int index = decimalAsString.IndexOf('.');

            if (index >= 0) {
                return decimalAsString.Substring(index + 1).Length;
            } else {
                return 0;
            }
        }
    }
}
