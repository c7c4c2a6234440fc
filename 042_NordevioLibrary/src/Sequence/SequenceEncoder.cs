/*
 * Converts documents to and from a tab-separated line of fields. For encoding, GetSequenceLength
 * sizes three parallel arrays, EncodeInternal fills them in order through AddField with a priority
 * and maximum length for each field, Truncate shortens fields to fit Limit, and GetData joins the
 * result. For decoding, SetData splits the text and DecodeInternal reads fields in the same order
 * through the Get methods. Both directions share fieldsCounter as their cursor, and Reset runs
 * before and after each call, so an instance handles one call at a time.
 */
using System;
using System.Text;
using System.Globalization;
using Nordevio.Library.Document;
using InvoiceItems = Nordevio.Library.Document.InvoiceItems;

namespace Nordevio.Library.Sequence
{
	internal abstract class SequenceEncoder
	{
		/// <summary>
		/// Default maximum length for encoded text. Setting Limit to 0 turns truncation off.
		/// </summary>
		internal const UInt32 DEFAULT_LIMIT = 550;
		internal const UInt32 DEFAULT_MAXPRIORITY = 0;

		private const char SEPARATOR = '\t';

		private const String DECIMAL_FORMAT_STRING = "{0:0.########}";
		private const String DATE_FORMAT_STRING = "yyyyMMdd";

		/// <summary>
		/// Filled while encoding and read while decoding. priorities and maxLengths are used only
		/// when encoding.
		/// </summary>
		private String[] fields;
		private UInt32[] priorities;
		private UInt32[] maxLengths;

		/// <summary>
		/// Write index while encoding, read cursor while decoding, and the number of filled fields
		/// that GetData and Truncate walk.
		/// </summary>
		private UInt32 fieldsCounter;

		public UInt32 MaxPriority { get; set; }
		public UInt32 Limit { get; set; }
		public Boolean WasTruncated { get; internal set; }

		protected abstract NordevioDocument GetNewDocument();

		protected abstract NordevioDocument DecodeInternal();

		protected abstract Int32 GetSequenceLength(NordevioDocument document);

		protected abstract void EncodeInternal(NordevioDocument document);

		/// <summary>
		/// Type picks the document family and DocumentType the variant. For example, Type 1 with
		/// DocumentType 2 gives CreditNoteEncoder. Any other pair ends in the exception below.
		/// </summary>
		internal static SequenceEncoder Create(Header header)
		{
			switch (header.Type)
			{
				case 0:
					switch (header.DocumentType)
					{
						case 0: return new PayEncoder();
					}
					break;

				case 1:
					switch (header.DocumentType)
					{
						case 0: return new InvoiceEncoder();
						case 1: return new ProformaInvoiceEncoder();
						case 2: return new CreditNoteEncoder();
						case 3: return new DebitNoteEncoder();
						case 4: return new AdvanceInvoiceEncoder();
					}
					break;

				case 2:
					switch (header.DocumentType)
					{
						case 0: return new InvoiceItemsEncoder();
					}
					break;
			}

			throw new UnknownDocumentException("Header does not have an encoder.");
		}

		/// <summary>
		/// en-US keeps '.' as the decimal separator whatever the machine's culture is.
		/// </summary>
		private readonly CultureInfo CULTURE_INFO = CultureInfo.CreateSpecificCulture("en-US");

		public SequenceEncoder()
		{
			Limit = DEFAULT_LIMIT;
			// With this value, the MaxPriority check in Truncate can never fire, because the
			// selected priority starts at 999.
			MaxPriority = Int32.MaxValue;
			Reset();
		}

		private void Reset()
		{
			this.fields = null;
			this.priorities = this.maxLengths = null;
			fieldsCounter = 0;
			WasTruncated = false;
		}

		protected String GetString()
		{
			// Past the last field this returns null instead of failing, so trailing fields that
			// are absent decode as null.
			return fieldsCounter >= fields.Length ? null : fields[fieldsCounter++];
		}

		protected DateTime? GetDate()
		{
			// Both a missing field and a malformed one come back as null, because every exception
			// is caught.
			try { return DateTime.ParseExact(GetString(), DATE_FORMAT_STRING, CultureInfo.InvariantCulture, DateTimeStyles.None); }
			catch { return null; }
		}

		protected Double? GetDouble()
		{
			try { return Double.Parse(GetString(), CULTURE_INFO); }
			catch { return null; }
		}

		protected Int32? GetInt()
		{
			try
			{
				return Int32.Parse(GetString());
			}
			catch { return null; }
		}

		/// <summary>
		/// Returns 0 for a missing or invalid field, so a missing line count decodes as no lines.
		/// </summary>
		protected Int32 GetIntValue()
		{
			try
			{
				return Int32.Parse(GetString());
			}
			catch { return 0; }
		}

		protected void SetData(String data)
		{
			// Values are trimmed, and blank values become null, so an empty slot between tabs
			// reads back as absent.
			fields = data.Split(SEPARATOR);
			for (int i = 0; i < fields.Length; i++)
				if ((fields[i] = fields[i].Trim()).Length == 0)
					fields[i] = null;
		}

		protected void AddField(DateTime? date)
		{
			AddField(date == null ? null : date.Value.ToString(DATE_FORMAT_STRING));
		}

		protected void AddField(Double? value)
		{
			// Gives at most eight decimals with no trailing zeros. For example, 3.0 becomes "3"
			// and 12.50 becomes "12.5".
			AddField(value == null ? (String)null : String.Format(CULTURE_INFO, DECIMAL_FORMAT_STRING, value));
		}

		protected void AddField(Int32 value)
		{
			AddField(value.ToString());
		}

		protected void AddField(Int32? value)
		{
			AddField(value == null ? null : value.ToString());
		}

		protected void AddField(String value)
		{
			// Priority 999 means Truncate never picks the field, because selection needs a
			// priority below 999.
			AddField(value, 999, 999);
		}

		protected void AddField(String value, UInt32 priority, UInt32 maxLength)
		{
			// Tabs inside a value would split it into extra fields on decode.
			if (value != null)
				value = value.Replace('\t', ' ');
			// Writing more fields than GetSequenceLength reserved throws here, and Encode turns
			// that into a BadFormatException.
			priorities[fieldsCounter] = priority;
			maxLengths[fieldsCounter] = maxLength;
			fields[fieldsCounter++] = value;
		}

		protected void SkipField()
		{
			AddField((String)null);
		}

		public String Encode(NordevioDocument document)
		{
			Reset();
			Int32 sequenceLength = GetSequenceLength(document);
			fields = new String[sequenceLength];
			priorities = new UInt32[sequenceLength];
			maxLengths = new UInt32[sequenceLength];
			
			try
			{
				EncodeInternal(document);
				if (Limit != 0)
					Truncate();
				return GetData();
			}
			catch (NordevioException e) { throw e; }
			catch (Exception e) { throw new BadFormatException("Unknown error in sequence encoding.", e); }
			finally
			{
				Reset();
			}

		}

		public NordevioDocument Decode(String data)
		{
			Reset();
			SetData(data);
			// Decoding errors pass through unwrapped, but Reset still clears the state.
			try { return DecodeInternal(); }
			finally { Reset(); }
		}

		protected String GetData()
		{
			StringBuilder builder = new StringBuilder();
			for (int i = 0; i < fieldsCounter; i++)
			{
				if (i != 0)
					builder.Append(SEPARATOR);
				// Null fields become empty text between separators, and SetData turns them back
				// into null.
				builder.Append(fields[i] == null ? String.Empty : fields[i]);
			}
			return builder.ToString();
		}

		private void Truncate()
		{
			// Starts at -1 because n fields have n-1 separators. For example, "ab", null and "cde"
			// give -1+3+1+4 = 7, the length of "ab\t\tcde".
			Int32 length = -1;
			for (Int32 i = 0; i < fieldsCounter; i++)
				length += (fields[i] == null ? 0 : fields[i].Length) + 1;
			// Runs while length >= Limit, so the output ends up strictly shorter than Limit.
			while (length >= Limit)
			{
				UInt32 maxPriority = 999;
				Int32 selectedIndex = -1;

				// Picks the lowest priority number among non-null fields that are longer than
				// their maximum. Strict < makes ties go to the earliest field. A field that has
				// been cut equals its maximum, so it is never picked again.
				for (Int32 i = 0; i < fieldsCounter; i++)
					if (fields[i] != null)
						if (priorities[i] < maxPriority)
							if (maxLengths[i] < fields[i].Length)
								maxPriority = priorities[selectedIndex = i];

				// This check comes before the selectedIndex check. When nothing was picked,
				// maxPriority stays 999, so any MaxPriority up to 999 raises this exception
				// instead of the limit exception.
				if (maxPriority >= MaxPriority)
					throw new MaxPriorityReachedException(String.Format("Maximum priority {0} reached.", MaxPriority));

				if (selectedIndex == -1)
					throw new SequenceLimitExceededException(String.Format("Sequence limit {0} exceeded: {1}", Limit, length));

				WasTruncated = true;

				String oldValue = fields[selectedIndex];
				// Example: an ItemName of 45 characters with maximum 30 is cut to 30, and length
				// drops by 15.
				String newValue = oldValue.Substring(0, (Int32)maxLengths[selectedIndex]);
				fields[selectedIndex] = newValue;
				length -= oldValue.Length - newValue.Length;
			}
		}
	}

	/// <summary>
	/// Item lists use this layout: InvoiceID, FirstInvoiceLineID, a line count, then twelve fields
	/// per line. The twelve are two order fields, two delivery-note fields, name, EAN code, two
	/// dates and four numbers. Decoding reads them back in the same order.
	/// </summary>
	internal abstract class InvoiceItemsBaseEncoder : SequenceEncoder
	{
		protected InvoiceItems.OrderReference DecodeOrderReference()
		{
			InvoiceItems.OrderReference orderReference = new InvoiceItems.OrderReference();
			orderReference.OrderID = GetString();
			orderReference.OrderLineID = GetString();
			return orderReference.IsEmpty() ? null : orderReference;
		}

		protected InvoiceItems.DeliveryNoteReference DecodeDeliveryNoteReference()
		{
			InvoiceItems.DeliveryNoteReference deliveryNoteReference = new InvoiceItems.DeliveryNoteReference();
			deliveryNoteReference.DeliveryNoteID = GetString();
			deliveryNoteReference.DeliveryNoteLineID = GetString();
			return deliveryNoteReference.IsEmpty() ? null : deliveryNoteReference;
		}

		protected InvoiceItems.InvoiceLine DecodeInvoiceLine()
		{
			InvoiceItems.InvoiceLine invoiceLine = new InvoiceItems.InvoiceLine();
			invoiceLine.OrderReference = DecodeOrderReference();
			invoiceLine.DeliveryNoteReference = DecodeDeliveryNoteReference();
			invoiceLine.ItemName = GetString();
			invoiceLine.ItemEANCode = GetString();
			invoiceLine.PeriodFromDate = GetDate();
			invoiceLine.PeriodToDate = GetDate();
			invoiceLine.InvoicedQuantity = GetDouble();
			invoiceLine.UnitPriceTaxExclusiveAmount = GetDouble();
			invoiceLine.UnitPriceTaxAmount = GetDouble();
			invoiceLine.ClassifiedTaxCategory = GetDouble();
			return invoiceLine;
		}

		protected InvoiceItems.InvoiceLines DecodeInvoiceLines()
		{
			InvoiceItems.InvoiceLines invoiceLines = new InvoiceItems.InvoiceLines();
			// This count drives how many twelve-field groups are read.
			Int32 count = GetIntValue();
			for (Int32 i = 0; i < count; i++)
				invoiceLines.Add(DecodeInvoiceLine());
			return invoiceLines;
		}

		protected InvoiceItems.InvoiceItems DecodeInvoiceItems()
		{
			// The subclass supplies the instance, which must be an InvoiceItems for this cast to
			// succeed.
			InvoiceItems.InvoiceItems invoiceItems = (InvoiceItems.InvoiceItems)GetNewDocument();
			invoiceItems.InvoiceID = GetString();
			invoiceItems.FirstInvoiceLineID = GetString();
			invoiceItems.InvoiceLines = DecodeInvoiceLines();
			return invoiceItems;
		}

		protected override NordevioDocument DecodeInternal()
		{
			return DecodeInvoiceItems();
		}

		protected override Int32 GetSequenceLength(NordevioDocument document)
		{
			// Two header fields plus the count, then twelve per line. For example, 2 lines give
			// 27.
			return 3 + ((InvoiceItems.InvoiceItems)document).InvoiceLines.Count * 12;
		}

		protected void Encode(InvoiceItems.OrderReference orderReference)
		{
			if (orderReference == null)
			{
				SkipField();
				SkipField();
			}
			else
			{
				// Truncation order runs from delivery-note line ID (1) first up to InvoiceID (8)
				// last. Each of these is capped at 10 characters and ItemName at 30.
				AddField(orderReference.OrderID, 4, 10);
				AddField(orderReference.OrderLineID, 3, 10);
			}
		}

		protected void Encode(InvoiceItems.DeliveryNoteReference deliveryNoteReference)
		{
			if (deliveryNoteReference == null)
			{
				SkipField();
				SkipField();
			}
			else
			{
				AddField(deliveryNoteReference.DeliveryNoteID, 2, 10);
				AddField(deliveryNoteReference.DeliveryNoteLineID, 1, 10);
			}
		}

		protected void Encode(InvoiceItems.InvoiceLine invoiceLine)
		{
			if (invoiceLine == null)
			{
				// A null line still writes twelve empty fields, so later lines keep their
				// positions and the count stays within GetSequenceLength.
				Encode((InvoiceItems.OrderReference)null);
				Encode((InvoiceItems.DeliveryNoteReference)null);
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
				SkipField();
			}
			else
			{
				Encode(invoiceLine.OrderReference);
				Encode(invoiceLine.DeliveryNoteReference);
				AddField(invoiceLine.ItemName, 5, 30);
				AddField(invoiceLine.ItemEANCode, 6, 10);
				AddField(invoiceLine.PeriodFromDate);
				AddField(invoiceLine.PeriodToDate);
				AddField(invoiceLine.InvoicedQuantity);
				AddField(invoiceLine.UnitPriceTaxExclusiveAmount);
				AddField(invoiceLine.UnitPriceTaxAmount);
				AddField(invoiceLine.ClassifiedTaxCategory);
			}
		}

		protected void Encode(InvoiceItems.InvoiceLines invoiceLines)
		{
			AddField(invoiceLines.Count);
			foreach (InvoiceItems.InvoiceLine invoiceLine in invoiceLines.InvoiceLine)
				Encode(invoiceLine);
		}

		protected void Encode(InvoiceItems.InvoiceItemsBase invoiceItems)
		{
			AddField(invoiceItems.InvoiceID, 8, 10);
			AddField(invoiceItems.FirstInvoiceLineID, 7, 10);
			Encode(invoiceItems.InvoiceLines);
		}

		protected override void EncodeInternal(NordevioDocument document)
		{
			Encode((InvoiceItems.InvoiceItems)document);
		}
	}

	internal class InvoiceItemsEncoder : InvoiceItemsBaseEncoder
	{
		/// <summary>
		/// Gives DecodeInvoiceItems the concrete document to fill.
		/// </summary>
		protected override NordevioDocument GetNewDocument() { return new InvoiceItems.InvoiceItems(); }
	}
}
