using System;
using System.Text;
using Nordevio.Library.Document;
using Nordevio.Library.Sequence;

namespace Nordevio.Library
{
	/// <summary>
	/// Turns a document into the text that goes into the QR code, and back: header (2 bytes), length
	/// of the checked data (2 bytes, least significant first), then the LZMA-packed data, which is
	/// CRC-32 followed by the document's tab-separated sequence in UTF-8; all of it in base32hex.
	/// </summary>
	public class NordevioEncoder
	{
		public String EncodeDocument(NordevioDocument document)
		{
			Header header = Header.Find(document);
			String sequence = SequenceEncoder.Create(header).Encode(document);
			byte[] data = Checksum.Crc32.Add(Encoding.UTF8.GetBytes(sequence));
			if (data.Length > UInt16.MaxValue)
				throw new BadFormatException("Document too long: " + data.Length + " bytes.");
			byte[] packed = Compression.Lzma.Compress(data);
			byte[] result = new byte[Header.SIZE + 2 + packed.Length];
			header.Encode().CopyTo(result, 0);
			result[Header.SIZE] = (byte)data.Length;
			result[Header.SIZE + 1] = (byte)(data.Length >> 8);
			packed.CopyTo(result, Header.SIZE + 2);
			return Base32hex.Base32hex.Encode(result);
		}

		/// <exception cref="NordevioException">Unknown header, damaged text or checksum, or a bad sequence.</exception>
		public NordevioDocument DecodeDocument(String text)
		{
			byte[] raw = Base32hex.Base32hex.Decode(text);
			Header header = Header.Find(raw);
			if (raw.Length < Header.SIZE + 2)
				throw new BadFormatException("Text too short.");
			int length = raw[Header.SIZE] | raw[Header.SIZE + 1] << 8;
			byte[] packed = new byte[raw.Length - Header.SIZE - 2];
			Array.Copy(raw, Header.SIZE + 2, packed, 0, packed.Length);
			byte[] data = Checksum.Crc32.Remove(Compression.Lzma.Decompress(packed, length));
			return SequenceEncoder.Create(header).Decode(Encoding.UTF8.GetString(data));
		}
	}
}
