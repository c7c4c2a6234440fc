using System;
using System.Text;

namespace Nordevio.Library.Base32hex
{
	/// <summary>
	/// Base32hex (RFC 4648 "extended hex" alphabet 0-9, A-V) without padding: every 5 bits give one
	/// character, the last group is filled up with zero bits.
	/// </summary>
	public static class Base32hex
	{
		private const String ALPHABET = "0123456789ABCDEFGHIJKLMNOPQRSTUV";

		public static String Encode(byte[] data)
		{
			StringBuilder builder = new StringBuilder((data.Length * 8 + 4) / 5);
			int buffer = 0, bits = 0;
			foreach (byte b in data)
			{
				buffer = (buffer << 8) | b;
				bits += 8;
				while (bits >= 5)
				{
					bits -= 5;
					builder.Append(ALPHABET[(buffer >> bits) & 0x1F]);
				}
			}
			if (bits > 0)
				builder.Append(ALPHABET[(buffer << (5 - bits)) & 0x1F]);
			return builder.ToString();
		}

		/// <summary>
		/// Bits left over after the last whole byte are dropped.
		/// </summary>
		/// <exception cref="Base32hexException">A character outside the alphabet.</exception>
		public static byte[] Decode(String text)
		{
			byte[] result = new byte[text.Length * 5 / 8];
			int buffer = 0, bits = 0, index = 0;
			foreach (char c in text.ToUpperInvariant())
			{
				int value = ALPHABET.IndexOf(c);
				if (value < 0)
					throw new Base32hexException(String.Format("Character '{0}' is not in the base32hex alphabet.", c));
				buffer = (buffer << 5) | value;
				bits += 5;
				if (bits >= 8)
				{
					bits -= 8;
					result[index++] = (byte)(buffer >> bits);
				}
			}
			return result;
		}
	}
}
