/*
 * Holds a set of invoice lines as an XML-serializable document, tied to its invoice by InvoiceID.
 * Verify first runs the base header check, then requires a non-empty InvoiceID and present,
 * self-verifying lines; InvoiceItems fixes the XML root and header.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.InvoiceItems
{
	/// <summary>
	/// Lines of an invoice, sent as a document of their own.
	/// </summary>
	public abstract class InvoiceItemsBase : NordevioDocument
	{
		[XmlElement("InvoiceID")]
		public string InvoiceID { get; set; }

		[XmlElement("FirstInvoiceLineID")]
		public string FirstInvoiceLineID { get; set; }

		[XmlElement("InvoiceLines")]
		public InvoiceLines InvoiceLines { get; set; }

		public InvoiceItemsBase()
		{
			// A new document starts with an empty line list, so InvoiceLines is not null until a
			// caller replaces it.
			this.InvoiceLines = new InvoiceLines();
		}

		public override void Verify()
		{
			// The header check runs before any field check.
			base.Verify();
			Nordevio.Library.Document.Verify.NotNullOrEmptyString("InvoiceID", InvoiceID);
			Nordevio.Library.Document.Verify.NotNullAndVerify("InvoiceLines", this.InvoiceLines);
		}
	}

	[XmlRoot("InvoiceItems", Namespace = "http://www.nordevio.com/nordevio")]
	public class InvoiceItems : InvoiceItemsBase
	{
		public override Header Header { get { return Nordevio.Library.Header.INVOICE_ITEMS; } }
	}

	public class DeliveryNoteReference : IVerifiable
	{
		[XmlElement("DeliveryNoteID")]
		public string DeliveryNoteID { get; set; }
		[XmlElement("DeliveryNoteLineID")]
		public string DeliveryNoteLineID { get; set; }

		/// <summary>
		/// True only when both identifiers are null.
		/// </summary>
		public bool IsEmpty()
		{
			return DeliveryNoteID == null && DeliveryNoteLineID == null;
		}

		public void Verify()
		{
		}
	}
}
