/*
 * Pairs an ID with a ChduBlockIndex and the raw block bytes, all set only by the constructors. The
 * index can be built from a number or from exactly four little-endian bytes.
 */
namespace TaxisDrv.CHDU
{
	using System;


	public class ChduBlockData
	{
		public long ID
		{
			get;
			private set;
		}
		public ChduBlockIndex BlockIndex
		{
			get;
			private set;
		}
		public byte[] Data
		{
			get;
			private set;
		}
		/// <summary>
		/// The long index is cast to uint, so only its low 32 bits are kept.
		/// </summary>
		public ChduBlockData(long id, long blockIndex, byte[] data, bool isPrinted)
			: this(id, new ChduBlockIndex((uint)blockIndex, isPrinted), data)
		{ }
		public ChduBlockData(long id, byte[] blockIndex, byte[] data, bool isPrinted)
			: this(id, new ChduBlockIndex(blockIndex, isPrinted), data)
		{ }
		public ChduBlockData(long id, ChduBlockIndex blockIndex, byte[] data)
		{
			ID = id;
			BlockIndex = blockIndex;
			Data = data;
		}

		/// <summary>
		/// ID and the index's IsPrinted flag take no part here; only the packed index value and the
		/// data bytes are compared.
		/// </summary>
		public override bool Equals(object obj)
		{
			if (obj is ChduBlockData && BlockIndex.Equals(((ChduBlockData)obj).BlockIndex))
			{
				if (Data.Length == (((ChduBlockData)obj).Data.Length))
				{
					for (int i = 0; i < Data.Length; i++)
					{
						if (Data[i] != ((ChduBlockData)obj).Data[i])
						{
							return false;
						}
					}
				}
				return true;
			}
			return false;
		}
	}
}
