/*
 * Supplies an Invoice as the new document for the shared invoice layout.
 */
using Nordevio.Library.Document;
using Nordevio.Library.Document.Invoice;

namespace Nordevio.Library.Sequence
{
	internal class InvoiceEncoder : InvoiceBaseEncoder
	{
		protected override NordevioDocument GetNewDocument() { return new Invoice(); }
	}
}
