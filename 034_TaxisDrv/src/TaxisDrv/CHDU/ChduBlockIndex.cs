/*
 * Packs a block descriptor into one 32-bit value. Bit 0 is the start flag, bits 1–6 hold the
 * message type, bits 7–8 the message part and bits 9–31 the ID. For example, start, type 2, part 1
 * and id 3 give 1 + 4 + 128 + 1536 = 1669. Each property setter clears its own field's bits and
 * adds the new value there. IsPrinted is stored separately and is not part of the packed value.
 */
namespace TaxisDrv.CHDU
{
	using System;

	public class ChduBlockIndex
	{
		private uint blockIndex;
		public ChduBlockIndex(byte[] indexBytes, bool isPrinted)
		{
			// Exactly four bytes are required; they are read least-significant first.
			if (indexBytes.Length != 4)
			{
				throw new Exception("Index musí byť rozmeru 4 byty");
			}
			blockIndex = BConvert.BytesToInt(indexBytes);
			IsPrinted = isPrinted;
		}
		public ChduBlockIndex(uint blockIndex, bool isPrinted)
		{
			this.blockIndex = blockIndex;
			IsPrinted = isPrinted;
		}
		public ChduBlockIndex(bool isStartBlock, EMessageType messageType, EMessagePart messagePart, int id, bool isPrinted)
		{
			// Fields are added without masking, so the type must fit in 6 bits and the part in 2
			// bits, or they spill into the neighbouring fields.
			blockIndex = (uint)(
				(isStartBlock ? 1 : 0) +
				(((uint)messageType) << 1) +
				(((uint)messagePart) << 7) +
				(id << 9)
			);
			IsPrinted = isPrinted;
		}
		public long Value
		{
			get { return blockIndex; }
		}
		public bool IsPrinted
		{
			get;
			private set;
		}
		public byte[] Bytes
		{
			get { return BConvert.IntToBytes(blockIndex, 4); }
		}
		public bool IsStartMessage
		{
			get { return (blockIndex & 0x00000001) == 0x00000001; }
			set { blockIndex = (uint)(blockIndex & 0xFFFFFFFE) + (uint)(value ? 1 : 0); }
		}
		public EMessageType MessageType
		{
			get { return (EMessageType)((blockIndex & 0x0000007e) >> 1); }
			set { blockIndex = (uint)(blockIndex & 0xFFFFFF81) + (((uint)value) << 1); }
		}
		public EMessagePart MessagePart
		{
			get { return (EMessagePart)((blockIndex & 0x180) >> 7); }
			set { blockIndex = (uint)(blockIndex & 0xFFFFFE7F) + (((uint)value) << 7); }
		}
		public int ID
		{
			// The shift acts on an unsigned value, so ID ranges from 0 to 2^23−1.
			get { return (int)((blockIndex & 0xFFFFFE00) >> 9); }
			set
			{
				blockIndex = (uint)(blockIndex & 0x000001ff) + (uint)(value << 9);
			}
		}
		public bool IsStampMessage
		{
			get { return MessagePart == EMessagePart.Stamp; }
		}
		public bool IsRequestMessage
		{
			get { return MessagePart == EMessagePart.Request; }
		}
		public bool IsResponseMessage
		{
			get { return MessagePart == EMessagePart.Response; }
		}
		public bool IsPrintMessage
		{
			get { return MessagePart == EMessagePart.Print; }
		}
		/// <summary>
		/// Non-start blocks return their ID. Start blocks return 1, because their ID is given as
		/// DokladId, except for service messages, which return their ID.
		/// </summary>
		public int BlockNumber
		{
			get
			{
				if (!IsStartMessage)
				{
					return ID;
				}
				if (IsStartMessage && MessageType == EMessageType.ServiceMessage)
				{
					return ID;
				}
				return 1;
			}
		}
		public string DokladId
		{
			get
			{
				if (IsStartMessage)
				{
					return ID.ToString();
				}
				return string.Empty;
			}
		}
		/// <summary>
		/// Only the packed value is compared; two indexes that differ only in IsPrinted are equal.
		/// </summary>
		public override bool Equals(object obj)
		{
			return (obj is ChduBlockIndex && blockIndex == ((ChduBlockIndex)obj).blockIndex);
		}
	}
}
