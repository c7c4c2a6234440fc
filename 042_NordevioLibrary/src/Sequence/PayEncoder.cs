/*
 * Supplies a Pay document as the new document for the payment layout.
 */
using Nordevio.Library.Document;
using Nordevio.Library.Document.Pay;

namespace Nordevio.Library.Sequence
{
	internal class PayEncoder : PayBaseEncoder
	{
		protected override NordevioDocument GetNewDocument() { return new Pay(); }
	}
}
