/*
 * Converts between the device protocol's strings and bytes and the .NET types that the result
 * models use. PrepareSendData builds an outgoing frame and calls GetLRC for its check byte. The
 * To* parsers turn reply fields into numbers, flags, GUIDs and dates, and the Split* helpers break
 * reply text into lines and fields. The ToCustomString overloads map item enums to short letter
 * codes.
 */
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using ObneDor.FiskalPRO.Models;

namespace ObneDor.FiskalPRO.Extensions
{
    static class DataExtensions
    {
        /// <summary>
        /// XORs all the bytes together, so an empty array gives 0x00; for 0x41 and 0x42 the result
        /// is 0x03.
        /// </summary>
        internal static byte GetLRC(this byte[] bytes)
        {
            byte lrc = 0x00;
            for(int i = 0; i < bytes.Length; i++)
            {
                lrc ^= bytes[i];
            }
            return lrc;
        }

        /// <summary>
        /// Frame layout: two 0x01 bytes, the payload length as a high byte and then a low byte, the
        /// payload in code page 1250, and finally the XOR check byte, which covers the payload
        /// only. For "AB" the frame is 01 01 00 02 41 42 03. A length above 65535 does not fit in
        /// the two length bytes, and its high byte wraps.
        /// </summary>
        internal static byte[] PrepareSendData(this string data)
        {
            using (MemoryStream stream = new MemoryStream()) {
                var bytes = Encoding.GetEncoding(1250).GetBytes(data);
                stream.WriteByte(0x01);
                stream.WriteByte(0x01);
                stream.WriteByte((byte)(bytes.Length/256));
                stream.WriteByte((byte)(bytes.Length % 256));
                stream.Write(bytes, 0, bytes.Length);
                stream.WriteByte(bytes.GetLRC());
                return stream.ToArray(); 
            }
        }

        internal static string InvariantValue(this decimal value)
        {
            // Uses a dot as the decimal separator whatever the machine culture, so 12.5m becomes
            // "12.5".
            return Convert.ToString(value, CultureInfo.InvariantCulture);
        }

        internal static decimal ToDecimal(this string value)
        {
            return Convert.ToDecimal(value, CultureInfo.InvariantCulture);
        }

        internal static bool ToBoolean(this string value)
        {
            // Any nonzero number is true, so "2" gives true; a non-numeric string throws
            // FormatException.
            return Convert.ToBoolean(Convert.ToInt16(value));
        }

        internal static short ToShort(this string value)
        {
            return Convert.ToInt16(value);
        }

        internal static int ToInt(this string value)
        {
            return Convert.ToInt32(value);
        }

        internal static int ToIntSafe(this string value)
        {
            if(string.IsNullOrWhiteSpace(value)) return 0;
            else return Convert.ToInt32(value);
        }

        internal static int ToIntExtraSafe(this string value)
        {
            if (string.IsNullOrWhiteSpace(value)) return 0;
            else
            {
                // Removes surrounding whitespace, then NUL, STX, ETX and ACK characters left at
                // the ends, so "\x0242\x03" parses as 42. Text that parses in neither the
                // invariant nor the current culture yields 0.
                value = value.Trim().Trim('\0','\x02','\x03','\x06');
                if(int.TryParse(value, NumberStyles.Integer, CultureInfo.InvariantCulture, out int invariantintVal)) return invariantintVal;
                else if(int.TryParse(value, NumberStyles.Integer, CultureInfo.CurrentCulture, out int currntintVal)) return currntintVal; 
                else return 0;
            }
        }

        internal static Guid ToGuid(this string value)
        {
            return Guid.Parse(value);
        }

        internal static DateTime ToDateOnly(this string value)
        {
            // Expects exactly eight digits in year, month, day order; on any mismatch
            // TryParseExact leaves result at DateTime.MinValue, which is returned without an
            // error.
            DateTime.TryParseExact(value, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, out var result);
            return result;
        }

        internal static string InvariantValue(this bool value)
        {
            return value ? "1" : "0";
        }

        internal static string TrimText(this string text, int maxLength)
        {
            // Null and empty text pass through unchanged; a negative maxLength is clamped to 0, so
            // longer text becomes empty. "ABCDEF" with 4 gives "ABCD".
            if (!string.IsNullOrEmpty(text) && text.Length > maxLength)
            {
                return text.Substring(0, Math.Max(0, maxLength));
            }
            else return text;
        }

        internal static string[] SplitToLines(this string input) {
            // CRLF is listed first, so a Windows line break counts as a single separator. A lone
            // carriage return does not split, and a trailing break leaves an empty last element.
            return input.Split(new string[] { "\r\n","\n" }, StringSplitOptions.None);
        }

        internal static string[] SplitToSemicolons(this string input)
        {
            return input.Split(new char[] { ';' });
        }

        internal static string[] SplitToBackslashes(this string input)
        {
            return input.Split(new char[] { '\\' });
        }

        internal static string ToCustomString(this FtItemType value)
        {
            string result = string.Empty;
            switch (value)
            {
                case FtItemType.Positive: result = "K"; break;
                case FtItemType.ReturnedContainer: result = "VO"; break;
                case FtItemType.Returned: result = "V"; break;
                case FtItemType.Correction: result = "O"; break;
                case FtItemType.Discount: result = "Z"; break;
                case FtItemType.Advance: result = "OZ"; break;
                // Voucher and any value without its own case map to "VP"; alias members share
                // values, so they get the code of the member they equal.
                default: result = "VP"; break;
            }
            return result;
        }

        internal static string ToCustomString(this FtItemSpecialRegulation value)
        {
            string result = string.Empty;
            // None and any unlisted value leave the result as an empty string.
            switch (value)
            {
                case FtItemSpecialRegulation.VATReverseCharge: result = "PDP"; break;
                case FtItemSpecialRegulation.VATExemptionGood: result = "OOD"; break;
                case FtItemSpecialRegulation.TravelAgency: result = "CK"; break;
                case FtItemSpecialRegulation.UsedGood: result = "PT"; break;
                case FtItemSpecialRegulation.Artwork: result = "UD"; break;
                case FtItemSpecialRegulation.CollectiblesAndAntiques: result = "ZPS"; break;
            }
            return result;
        }
    }
}
