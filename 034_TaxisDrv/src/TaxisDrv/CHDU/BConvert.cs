/*
 * Static conversion helpers cover several jobs: rendering bytes as text, packing integers
 * least-significant byte first, XML serialization to and from UTF-8 bytes, and lenient parsing of
 * strings into numbers, dates, enums and versions. The parsers return a caller-given default or
 * null instead of throwing, except ToDateTime. Byte i is weighted by 256 to the power i in
 * BytesToInt and BytesToLong, and IntToBytes and LongToBytes write in that same order. For
 * non-negative values that fit the requested width, packing and unpacking round-trip.
 * ChduBlockIndex relies on this for its 4-byte form.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;
using System.Xml.Serialization;

namespace TaxisDrv.CHDU
{
	public static class BConvert
	{
		public static string BytesToString(byte[] data)
		{
			return BytesToString(data, Encoding.UTF8);
		}
		public static string BytesToString(List<byte> data)
		{
			return BytesToString(data.ToArray(), Encoding.UTF8);
		}
		public static string BytesToString(byte[] data, Encoding encoding)
		{
			return new string(encoding.GetChars(data.ToArray()));
		}

		/// <summary>
		/// Any mode outside the four handled cases throws; separator is passed on to the other
		/// three helpers but not to BytesToString in Text mode.
		/// </summary>
		public static string BytesToSaveOptionMode(byte[] data, string separator, EChduSaveOptionsMode saveMode)
		{
			switch (saveMode)
			{
				case EChduSaveOptionsMode.Binary:
					return BytesToBinary(data, separator);
				case EChduSaveOptionsMode.Decimal:
					return BytesToDecimal(data, separator);
				case EChduSaveOptionsMode.Hexa:
					return BytesToHex(data, separator);
				case EChduSaveOptionsMode.Text:
					return BytesToString(data);
			}

			throw new Exception("Chybná hodnota EChduSaveOptionsMode");
		}

		/// <summary>
		/// Each byte is followed by separator, so the result also ends with one: {1,2} with ","
		/// gives "1,2,".
		/// </summary>
		public static string BytesToHex(byte[] data, string separator)
		{
			StringBuilder ret = new StringBuilder();
			foreach (byte b in data)
			{
				ret.AppendFormat("{0}{1}", b, separator);
			}

			return ret.ToString();
		}

		/// <summary>
		/// Each byte is right-aligned in a 3-character field with no gap between fields: {7,200}
		/// gives "  7200".
		/// </summary>
		public static string BytesToDecimal(byte[] data, string separator)
		{
			StringBuilder ret = new StringBuilder();
			foreach (byte b in data)
			{
				ret.Append(Convert.ToString(b, 10).PadLeft(3, ' '));
			}
			return ret.ToString();
		}

		/// <summary>
		/// Tries the current-culture Convert.ToDateTime first, then three exact invariant formats
		/// in turn, moving on only after a FormatException. An 8-digit value is read as
		/// year-month-day before day-month-year. If the last format also fails, its FormatException
		/// reaches the caller.
		/// </summary>
		public static DateTime ToDateTime(object value)
		{
			try
			{
				return Convert.ToDateTime(value);
			}
			catch (FormatException)
			{
				try
				{
					return DateTime.ParseExact(value.ToString(), "yyyyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces);
				}
				catch (FormatException)
				{
					try
					{
						return DateTime.ParseExact(value.ToString(), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces);
					}
					catch (FormatException)
					{
						return DateTime.ParseExact(value.ToString(), "ddMMyyyy", CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces);
					}
				}
			}
		}

		/// <summary>
		/// Each byte becomes 8 digits, most significant bit first: {5} gives "00000101".
		/// </summary>
		public static string BytesToBinary(byte[] data, string separator)
		{
			StringBuilder ret = new StringBuilder();
			foreach (byte b in data)
			{
				ret.Append(Convert.ToString(b, 2).PadLeft(8, '0'));
			}
			return ret.ToString();
		}

		public static long BytesToLong(List<byte> data)
		{
			return BytesToLong(data.ToArray());
		}

		/// <summary>
		/// Byte i is multiplied by 2^(8i) through a double, so {1,2} gives 1 + 2·256 = 513.
		/// </summary>
		public static long BytesToLong(byte[] data)
		{
			long ret = 0;
			for (int i = 0; i < data.Length; i++)
			{
				ret += (long)(data[i] * Math.Pow(2, i * 8));
			}

			return ret;
		}

		public static uint BytesToInt(byte[] data)
		{
			uint ret = 0;
			for (int i = 0; i < data.Length; i++)
			{
				ret += (uint)(data[i] * Math.Pow(2, i * 8));
			}

			return ret;
		}

		/// <summary>
		/// Writes the low byte first until number reaches zero, leaving the remaining bytes zero:
		/// 513 with 4 bytes gives {1,2,0,0}. A value needing more than resultBytes bytes throws
		/// IndexOutOfRangeException.
		/// </summary>
		public static byte[] IntToBytes(uint number, int resultBytes)
		{
			var ret = new byte[resultBytes];

			int index = 0;
			while (number > 0)
			{
				byte val = (byte)number;
				number = number / 256;
				ret[index] = val;
				index++;
			}
			return ret;
		}

		public static List<byte> LongToBytes(long number, int resultBytes)
		{
			// The list is pre-filled with zeros because indexed assignment needs existing
			// elements; zero or a negative number leaves every byte zero.
			var ret = new List<byte>(resultBytes);
			for (int i = 0; i < resultBytes; i++)
			{
				ret.Add(0);
			}

			int index = 0;
			while (number > 0)
			{
				byte val = (byte)(number % 256);
				number = number / 256;
				ret[index] = val;
				index++;
			}
			return ret;
		}

		/// <summary>
		/// Bit 0 is the least significant bit: GetBit(5, 2) is true.
		/// </summary>
		public static bool GetBit(byte b, int bitNumber)
		{
			return !((b & (1 << bitNumber)) == 0);
		}

		public static byte SetBit(byte b, int bitNumber, bool value)
		{
			return b;
		}

		public static byte BoolToByte(bool value)
		{
			return (byte)(value ? 1 : 0);
		}
		public static byte[] GetObjectBytes(object obj)
		{
			// Create an XmlWriterSettings object with the correct options. 
			
			XmlWriterSettings sett = new XmlWriterSettings();
			// UTF-8 without a byte-order mark, with no XML declaration and no indentation, gives
			// compact bytes that GetObject reads back with the same encoding.
			sett.Encoding = new UTF8Encoding(false);

			sett.Indent = false;
			sett.OmitXmlDeclaration = true;
			
			using (var messages = new MemoryStream())
			using (var writer = XmlWriter.Create(messages, sett))
			{
				var type = obj.GetType();
				var serializer = new XmlSerializer(type);
				// An empty namespace list keeps the serializer from adding the xsi and xsd
				// namespace attributes to the root.
				var emptyNamepsaces = new XmlSerializerNamespaces(new[] { XmlQualifiedName.Empty });
				serializer.Serialize(writer, obj, emptyNamepsaces);
				return messages.ToArray();
			}
		}

		public static object GetObject(List<byte> array,Type type)
		{
			try
			{
				var serializer = new XmlSerializer(type);

				var xml = BytesToString(array.ToArray(), new UTF8Encoding(false));

				return serializer.Deserialize(new StringReader(xml));
			}
			catch (Exception)
			{
				return null;
			}
		}

		public static T GetObject<T>(List<byte> array)
			where T : class
		{
			try
			{
				var serializer = new XmlSerializer(typeof(T));

				var xml = BytesToString(array.ToArray(), new UTF8Encoding(false));
				return serializer.Deserialize(new StringReader(xml)) as T;
			}
			catch (Exception)
			{
				return null;
			}
		}

		public static T ConvertToEnum<T>(object value, T defaultValue)
		{
			bool success;
			return ConvertToEnum(value, out success, defaultValue);
		}
		/// <summary>
		/// successful starts true and is cleared on null input or any exception; in both cases the
		/// default is returned. Numeric input is accepted even when no enum member has that value:
		/// the string "5" parses to value 5.
		/// </summary>
		public static T ConvertToEnum<T>(object Value,out bool successful,T defaultValue)
		{
			T ret = defaultValue;
			successful = true;
			if(Value != null)
			{
				try
				{
					if (Value.GetType() == typeof(string))
					{
						ret = (T)Enum.Parse(typeof(T),Value as string);
					}
					else if(Value.GetType() == typeof(int))
					{
						ret = (T)Value;
					}
					else
					{
						ret = (T)Enum.Parse(typeof(T), Value.ToString());
					}
				}catch (Exception)
				{
					successful = false;
				}
			}
			else
			{
				ret = defaultValue;
				successful = false;
			}

			return ret;
		}

		public static long StringToLong(string value, long defaultValue)
		{
			if (string.IsNullOrEmpty(value))
			{
				return defaultValue;
			}
			long longVal;
			if (long.TryParse(value, out longVal))
			{
				return longVal;
			}
			else
			{
				return defaultValue;
			}
		}
		public static int StringToInt(string value, int defaultValue)
		{
			if (string.IsNullOrEmpty(value))
			{
				return defaultValue;
			}

			int intVal;
			if (int.TryParse(value, out intVal))
			{
				return intVal;
			}
			else
			{
				return defaultValue;
			}
		}
		public static DateTime StringToDateTime(string value, string format, DateTime defaultValue)
		{
			DateTime dtVal;
			if (string.IsNullOrEmpty(value))
			{
				return defaultValue;
			}

			if (DateTime.TryParseExact(value, format, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out dtVal))
			{
				return dtVal;
			}
			else
			{
				return defaultValue;
			}
		}
		public static decimal StringToDecimal(string value, decimal defaultValue)
		{
			decimal decVal;
			if (string.IsNullOrEmpty(value))
			{
				return defaultValue;
			}

			// Both ',' and '.' become the current culture's decimal separator, so "3,5" and "3.5"
			// both parse to 3.5. "1,234.5" becomes "1.234.5" under a dot culture and yields the
			// default.
			if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ".")
			{
				value = value.Replace(',', '.');
			}
			else if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",")
			{
				value = value.Replace('.', ',');
			}

			if (decimal.TryParse(value, out decVal))
			{
				return decVal;
			}
			else
			{
				return defaultValue;
			}
		}
		public static double StringToDouble(string value, double defaultValue)
		{
			if (string.IsNullOrEmpty(value))
			{
				return defaultValue;
			}

			if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ".")
			{
				value = value.Replace(',', '.');
			}
			else if (CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",")
			{
				value = value.Replace('.', ',');
			}
			double ret;
			if (double.TryParse(value, out ret))
			{
				return ret;
			}
			else
			{
				return defaultValue;
			}
		}

		/// <summary>
		/// Null or badly formed text returns null instead of throwing.
		/// </summary>
		public static Version StringToVersion(string strVersion)
		{
			try
			{
				var ret = new Version(strVersion);
				return ret;
			}
			catch (Exception)
			{
				return null;
			}
		}
	}
}
