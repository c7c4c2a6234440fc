/*
 * Describes a binary handler with an optional limit. GetLimit reports -1 when no limit was given
 * and otherwise returns the stored value.
 */
using System.Collections.Generic;
using TaxisDrv.CHDU;

internal sealed class IndexedFile : BinaryHandlerInfo
{
	public IndexedFile(string name, bool isReadOnly, IList<byte> data, EBinaryHandlerMode mode, long offset, bool isCompressed, BufferTransform transform, long? limit) : base(name, isReadOnly, data, mode, offset, isCompressed, transform)
	{
		this.limit = limit;
	}

	public long GetLimit()
	{
		if (limit == null)
		{
			return -1L;
		}
		long? num = limit;
		return num.GetValueOrDefault();
	}

	private readonly long? limit;
}
