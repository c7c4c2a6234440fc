using System;

namespace Nordevio.Library.Checksum
{
	/// <summary>
	/// CRC-32 (IEEE 802.3, reflected polynomial 0xEDB88320) that guards the sequence: its 4 bytes,
	/// least significant first, stand in front of the data.
	/// </summary>
	public static class Crc32
	{
		private static readonly UInt32[] TABLE = CreateTable();

		private static UInt32[] CreateTable()
		{
			UInt32[] table = new UInt32[256];
			for (UInt32 i = 0; i < 256; i++)
			{
				UInt32 c = i;
				for (int k = 0; k < 8; k++)
					c = (c & 1) != 0 ? 0xEDB88320 ^ (c >> 1) : c >> 1;
				table[i] = c;
			}
			return table;
		}

		public static UInt32 Compute(byte[] data, int offset, int count)
		{
			UInt32 crc = 0xFFFFFFFF;
			for (int i = offset; i < offset + count; i++)
				crc = TABLE[(crc ^ data[i]) & 0xFF] ^ (crc >> 8);
			return crc ^ 0xFFFFFFFF;
		}

		/// <summary>
		/// Returns checksum followed by data.
		/// </summary>
		public static byte[] Add(byte[] data)
		{
			byte[] result = new byte[data.Length + 4];
			BitConverter.GetBytes(Compute(data, 0, data.Length)).CopyTo(result, 0);
			if (!BitConverter.IsLittleEndian)
				Array.Reverse(result, 0, 4);
			data.CopyTo(result, 4);
			return result;
		}

		/// <summary>
		/// Checks and strips the leading checksum.
		/// </summary>
		/// <exception cref="ChecksumException">Too short, or the checksum does not match the data.</exception>
		public static byte[] Remove(byte[] data)
		{
			if (data.Length < 4)
				throw new ChecksumException("Data too short to hold a checksum.");
			UInt32 stored = (UInt32)(data[0] | data[1] << 8 | data[2] << 16 | data[3] << 24);
			if (stored != Compute(data, 4, data.Length - 4))
				throw new ChecksumException("Checksum does not match the data.");
			byte[] result = new byte[data.Length - 4];
			Array.Copy(data, 4, result, 0, result.Length);
			return result;
		}
	}
}
