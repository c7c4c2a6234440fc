/*
 * Supplies an AdvanceInvoice as the new document for the shared invoice field layout.
 */
using Nordevio.Library.Document;
using Nordevio.Library.Document.Invoice;

namespace Nordevio.Library.Sequence
{
	internal class AdvanceInvoiceEncoder : InvoiceBaseEncoder
	{
		protected override NordevioDocument GetNewDocument() { return new AdvanceInvoice(); }
	}
}
