using System;
using Nordevio.Library.Document;
namespace Nordevio.Library
{
	/// <summary>
	/// Header of the Nordevio String.
	/// </summary>
	public class Header
	{
		/// <summary>
		/// Represents PAY used in QR-code.
		/// </summary>
		public static readonly Header PAY = new Header(TYPE_PAY, 0, 0);

		/// <summary>
		/// Represents Invoice used in QR-code.
		/// </summary>
		public static readonly Header INVOICE = new Header(TYPE_INVOICE, 0, 0);

		/// <summary>
		/// Represents Proforma Invoice used in QR-code.
		/// </summary>
		public static readonly Header PROFORMA_INVOICE = new Header(TYPE_INVOICE, 1, 0);

		/// <summary>
		/// Represents Credit note QR-code.
		/// </summary>
		public static readonly Header CREDIT_NOTE = new Header(TYPE_INVOICE, 2, 0);

		/// <summary>
		/// Represents Debit note used in QR-code.
		/// </summary>
		public static readonly Header DEBIT_NOTE = new Header(TYPE_INVOICE, 3, 0);

		/// <summary>
		/// Represents Advance Invoice used in QR-code.
		/// </summary>
		public static readonly Header ADVANCE_INVOICE = new Header(TYPE_INVOICE, 4, 0);

		/// <summary>
		/// Represents Invoice Items used in QR-code.
		/// </summary>
		public static readonly Header INVOICE_ITEMS = new Header(TYPE_INVOICE_ITEMS, 0, 0);

		/// <summary>
		/// All types of headers.
		/// </summary>
		private static readonly Header[] VALUES = Values();


		/// <summary>
		/// Returns all Headers.
		/// </summary>
		/// <returns>Array of Headers.</returns>
		public static Header[] Values()
		{
			// VALUES is built from this list during static initialisation. The fields above are
			// declared first, so they are already set when this runs.
			return new Header[] {

				PAY, INVOICE, PROFORMA_INVOICE, CREDIT_NOTE, DEBIT_NOTE, ADVANCE_INVOICE, INVOICE_ITEMS}
			// A header left out of this array cannot be resolved by either Find overload.
			;
		}

		/// <summary>
		/// Finds header for the NordevioDocument.
		/// </summary>
		/// <param name="document">Document for which to find the header.</param>
		/// <returns>Header of the object.</returns>
		/// <exception cref="UnknownDocumentException">When header was not found.</exception>
		public static Header Find(NordevioDocument document)
		{	foreach(Header type in VALUES)
			{
				// Equals compares Type, Version, DocumentType and Reserved, so a header built with
				// the same fields also matches a listed one.
				if(type.Equals(document.Header))
					return document.Header;
			};
			// Only the seven headers in VALUES are accepted. Any other combination of type,
			// version and document type ends here.
			throw new UnknownDocumentException("Unknown header found. ");
		}

		/// <summary>
		/// Finds header for raw data.
		/// </summary>
		/// <param name="data">Description in by square from which take the header.</param>
		/// <exception cref="UnknownDocumentException"> Input array is shorter than the header size or when header was not found.</exception>
		public static Header Find(byte[] data)
		{	if(data.Length < SIZE)
				throw new UnknownDocumentException("Input data is too short to contain a by square header. ");
			// The first byte packs the type in its high nibble and the version in its low nibble.
			// For example, 0x10 gives type 1 and version 0.
			int nordevioType = (data[0] & 0xF0) >> 4;
			// The low four bits of the first byte, so version can range from 0 to 15.
			int version = data[0] & 0x0F;
			// Only the high nibble of the second byte is read. Its low nibble is ignored, so 0x20
			// and 0x2F both give document type 2.
			int documentType = (data[1] & 0xF0) >> 4;
			// The lookup throws if the decoded triple matches no predefined header.
			return Header.Find(nordevioType, version, documentType);
		}

		/// <summary>
		/// Finds header by their byte values.
		/// </summary>
		/// <param name="nordevioType">Meta type of by square.</param>
		/// <param name="version">Version of by square.</param>
		/// <param name="documentType">Document type of by square.</param>
		/// <exception cref="UnknownDocumentException">When header was not found.</exception>
		public static Header Find(int nordevioType, int version, int documentType)
		{	foreach(Header checkedType in VALUES)
			{	if(checkedType.Type == nordevioType &&
					checkedType.Version == version &&
					checkedType.DocumentType == documentType)
					return checkedType;
			};
			// Every field is compared, so an unsupported version number is rejected even when the
			// type and document type are known.
			throw new UnknownDocumentException("Unknown header found. ");
		}
		/// <summary>
		/// Size of header in bytes.
		/// </summary>
		public const byte SIZE = 2;

		/// <summary>
		/// Default VERSION.
		/// </summary>
		public const byte VERSION = 0x0;

		/// <summary>
		/// Nordevio type for PAY.
		/// </summary>
		public const byte TYPE_PAY = 0x0;

		/// <summary>
		/// Nordevio type for Invoice.
		/// </summary>
		public const byte TYPE_INVOICE = 0x1;

		/// <summary>
		/// Nordevio type for Invoice Items.
		/// </summary>
		public const byte TYPE_INVOICE_ITEMS = 0x2;

		/// <summary>
		/// Type of header.
		/// </summary>
		private byte type;

		/// <summary>
		/// Version of header.
		/// </summary>
		private byte version;

		/// <summary>
		/// Document type of header.
		/// </summary>
		private byte documentType;

		/// <summary>
		/// Unused value, present only for memory and debugging reasons.
		/// </summary>
		private byte reserved;

		/// <summary>
		/// Nordevio type of header.
		/// </summary>
		public byte Type
		{
			// Only the low four bits are kept in the encoded form, so the usable range is 0 to 15.
			get { return type; }
			// Values are set only by the constructors, and the predefined instances are shared
			// across the library.
			private set { this.type = value; }
		}

		/// <summary>
		/// Version of header.
		/// </summary>
		public byte Version
		{
			// Encode masks the version to four bits, so a value above 15 would be truncated.
			get { return version; }
			private set { this.version = value; }
		}

		/// <summary>
		/// Document type of header.
		/// </summary>
		public byte DocumentType
		{	get { return documentType; }
			// Encode shifts this left by four bits, so only the range 0 to 15 round-trips.
			private set { this.documentType = value; }
		}

		/// <summary>
		/// Unused value, used for debugging and identification in memory.
		/// </summary>
		public byte Reserved
		{	get { return reserved; }
			// The constructors never set this, so it stays 0, and Equals still compares it.
			private set { this.reserved = value; }
		}

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="nordevioType">Meta type of by square string.</param>
		/// <param name="documentType">Document type of by square string.</param>
		/// <param name="documentVersion">Document version of by square string.</param>
		public Header(byte nordevioType, byte documentType, byte documentVersion)
		{	this.Type = nordevioType;
			// The second parameter is the document type and the third is the version. The
			// predefined headers pass them in that order, for example (TYPE_INVOICE, 1, 0) means
			// document type 1.
			this.DocumentType = documentType;
			// Version is written last, but the order of these assignments has no effect.
			this.Version = documentVersion;
		}

		/// <summary>
		/// Parses header from input data.
		/// </summary>
		/// <exception cref="UnknownDocumentException">Thrown when input array is smaller than required header size.</exception>
		/// <param name="data">Data to parse.</param>
		public Header(byte[] data)
		{	if(data == null)
				throw new ArgumentException("Cannot create Header from null data.");
			// Fewer than 2 bytes cannot hold both nibble pairs.
			if(data.Length < Header.SIZE)
				throw new UnknownDocumentException(string.Format("Header not found, " +
					"data length ({0}) is lower than Header size {1}.",
					data.Length, Header.SIZE));
			// This decoding must stay the inverse of Encode. For example, the bytes 0x10 0x30 give
			// type 1, version 0 and document type 3.
			this.Type = (byte)((data[0] & 0xF0) >> 4);
			// The second byte contributes only its high nibble, so its low nibble is discarded.
			this.DocumentType = (byte)((data[1] & 0xF0) >> 4);
			// The low four bits of the first byte hold the version.
			this.Version = (byte)(data[0] & 0x0F);
		}

		/// <summary>
		/// Compresses Header structure to array.
		/// Always creates new instance.
		/// </summary>
		/// <returns>Resulting encoded array of Header.</returns>
		public byte[] Encode()
		{	byte[] header = new byte[2];
			// With type 1 and version 0 this gives 0x10. Version is masked to four bits, but Type
			// is not, so a type above 15 would overflow into the lost bits of the byte.
			header[0] = (byte)(Type << 4 | Version & 0x0F);
			// For example, document type 3 gives 0x30. The low nibble is always zero.
			header[1] = (byte)(DocumentType << 4);
			return header;
		}

		/// <summary>
		/// Equality method.
		/// </summary>
		/// <param name="obj">Object to be compared to.</param>
		/// <returns>True when objects are equal.</returns>
		public bool Equals(Object obj)
		{	if(obj != null &&
				obj.GetType() == typeof(Header)
			)
			{	Header compared = (Header) obj;
				// All four fields must match, so any two headers with equal fields are
				// interchangeable.
				return(Type == compared.Type &&
					Version == compared.Version &&
					DocumentType == compared.DocumentType &&
					Reserved == compared.Reserved);
			};
			// Subclass instances never compare equal because the check requires the exact type
			// Header.
			return false;
		}

		/// <summary>
		/// For debugging.
		/// </summary>
		/// <returns>Debug string.</returns>
		public override string ToString()
		{	return String.Format("by square type: {0}\nversion: {1}\ndocument type: {2}",
								Type, Version, DocumentType);
		}
	}
}
