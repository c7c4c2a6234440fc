using System;
using System.IO;
using SharpCompress.Compressors.LZMA;

namespace Nordevio.Library.Compression
{
	/// <summary>
	/// Raw LZMA (lc=3, lp=0, pb=2, 128 KiB dictionary, no header and no end marker) as the documents
	/// are packed; the decoder is told the unpacked length. Hands the work on to SharpCompress.
	/// </summary>
	public static class Lzma
	{
		private const int DICTIONARY = 1 << 17;

		private static readonly LzmaEncoderProperties PROPERTIES = new LzmaEncoderProperties(false, DICTIONARY, 32);

		public static byte[] Compress(byte[] data)
		{
			try
			{
				MemoryStream output = new MemoryStream();
				using (LzmaStream lzma = new LzmaStream(PROPERTIES, false, output))
					lzma.Write(data, 0, data.Length);
				return output.ToArray();
			}
			catch (Exception e)
			{
				throw new CompressionException("LZMA compression failed.", e);
			}
		}

		/// <exception cref="CompressionException">The data cannot be unpacked to the given length.</exception>
		public static byte[] Decompress(byte[] data, int length)
		{
			byte[] properties = new byte[5];
			properties[0] = (2 * 5 + 0) * 9 + 3;
			BitConverter.GetBytes(DICTIONARY).CopyTo(properties, 1);
			try
			{
				byte[] result = new byte[length];
				using (LzmaStream lzma = new LzmaStream(properties, new MemoryStream(data), data.Length, length))
				{
					int read = 0, n;
					while (read < length && (n = lzma.Read(result, read, length - read)) > 0)
						read += n;
					if (read != length)
						throw new CompressionException(String.Format("Unpacked {0} of {1} bytes.", read, length));
				}
				return result;
			}
			catch (NordevioException) { throw; }
			catch (Exception e)
			{
				throw new CompressionException("LZMA decompression failed.", e);
			}
		}
	}
}
