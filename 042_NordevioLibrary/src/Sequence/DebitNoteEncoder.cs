/*
 * Supplies a DebitNote as the new document for the shared invoice field layout.
 */
using Nordevio.Library.Document;
using Nordevio.Library.Document.Invoice;

namespace Nordevio.Library.Sequence
{
	internal class DebitNoteEncoder : InvoiceBaseEncoder
	{
		protected override NordevioDocument GetNewDocument() { return new DebitNote(); }
	}
}
