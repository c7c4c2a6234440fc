/*
 * Groups serial-port settings: plain fields for speed, buffer size, timeouts, framing and special
 * characters, plus one 32-bit flags word. The static constructor builds masks and sections once.
 * Each Get/Set pair reads or writes its own bits of that word through BitVector32 and leaves the
 * other bits untouched.
 */
using System.Collections.Specialized;
using System.IO.Ports;

internal partial struct SerialDcb
{
	internal uint baudRate;

	internal uint readBufferSize;

	/// <summary>
	/// All boolean options and the two multi-bit fields share this single word. Copying the struct
	/// copies every flag together.
	/// </summary>
	private BitVector32 flags;

	private uint reserved1;

	internal uint readTimeout;

	internal uint writeTimeout;

	internal byte dataBits;

	internal Parity parity;

	internal StopBits stopBits;

	internal char xOnChar;

	internal char xOffChar;

	internal char eofChar;

	internal char breakChar;

	internal char errorChar;

	private uint reserved2;

	private static readonly int discardNullMask;

	private static readonly int dtrEnableMask;

	private static readonly int rtsEnableMask;

	private static readonly int abortOnErrorMask;

	private static readonly BitVector32.Section paritySection;

	private static readonly int outxCtsFlowMask;

	private static readonly int outxDsrFlowMask;

	private static readonly int dsrSensitivityMask;

	private static readonly int txContinueOnXoffMask;

	private static readonly int outXFlowMask;

	private static readonly int inXFlowMask;

	private static readonly BitVector32.Section stopBitsSection;

	private static readonly int replaceErrorMask;

	public bool GetDiscardNull()
	{
		return flags[discardNullMask];
	}

	public void SetDiscardNull(bool value)
	{
		flags[discardNullMask] = value;
	}

	public bool GetDtrEnable()
	{
		return flags[dtrEnableMask];
	}

	public void SetDtrEnable(bool value)
	{
		flags[dtrEnableMask] = value;
	}

	public bool GetRtsEnable()
	{
		return flags[rtsEnableMask];
	}

	public void SetRtsEnable(bool value)
	{
		flags[rtsEnableMask] = value;
	}

	public bool GetAbortOnError()
	{
		return flags[abortOnErrorMask];
	}

	public void SetAbortOnError(bool value)
	{
		flags[abortOnErrorMask] = value;
	}

	/// <summary>
	/// Stored in a two-bit section, so only values 0–3 fit. BitVector32 masks off higher bits when
	/// writing, so a larger enum value is silently truncated.
	/// </summary>
	public RtsControlMode GetParityState()
	{
		return (RtsControlMode)flags[paritySection];
	}

	public void SetParityState(RtsControlMode value)
	{
		flags[paritySection] = (int)value;
	}

	public bool GetOutxCtsFlow()
	{
		return flags[outxCtsFlowMask];
	}

	public void SetOutxCtsFlow(bool value)
	{
		flags[outxCtsFlowMask] = value;
	}

	public bool GetOutxDsrFlow()
	{
		return flags[outxDsrFlowMask];
	}

	public void SetOutxDsrFlow(bool value)
	{
		flags[outxDsrFlowMask] = value;
	}

	public bool GetDsrSensitivity()
	{
		return flags[dsrSensitivityMask];
	}

	public void SetDsrSensitivity(bool value)
	{
		flags[dsrSensitivityMask] = value;
	}

	public bool GetTxContinueOnXoff()
	{
		return flags[txContinueOnXoffMask];
	}

	public void SetTxContinueOnXoff(bool value)
	{
		flags[txContinueOnXoffMask] = value;
	}

	public bool GetOutXFlow()
	{
		return flags[outXFlowMask];
	}

	public void SetOutXFlow(bool value)
	{
		flags[outXFlowMask] = value;
	}

	public bool GetInXFlow()
	{
		return flags[inXFlowMask];
	}

	public void SetInXFlow(bool value)
	{
		flags[inXFlowMask] = value;
	}

	/// <summary>
	/// The section occupies two bits, so values above 3 lose their high bits when written.
	/// </summary>
	public DtrControlMode GetStopBitsState()
	{
		return (DtrControlMode)flags[stopBitsSection];
	}

	public void SetStopBitsState(DtrControlMode value)
	{
		flags[stopBitsSection] = (int)value;
	}

	public bool GetReplaceError()
	{
		return flags[replaceErrorMask];
	}

	public void SetReplaceError(bool value)
	{
		flags[replaceErrorMask] = value;
	}

	/// <summary>
	/// Masks and sections are built in matching order so that they line up in the flags word. Bits
	/// 0–3 hold the first four flags, and bits 4–5 form the section read by GetParityState. Bits
	/// 6–11 hold six more flags, bits 12–13 form the section read by GetStopBitsState, and bit 14
	/// holds replaceError. Reordering or removing any call shifts every later bit.
	/// </summary>
	static SerialDcb()
	{
		discardNullMask = BitVector32.CreateMask();
		dtrEnableMask = BitVector32.CreateMask(discardNullMask);
		rtsEnableMask = BitVector32.CreateMask(dtrEnableMask);
		abortOnErrorMask = BitVector32.CreateMask(rtsEnableMask);
		// These two masks, bits 4 and 5, only advance the position so that outxCtsFlowMask lands
		// on bit 6, past the two-bit section.
		int previous = BitVector32.CreateMask(abortOnErrorMask);
		previous = BitVector32.CreateMask(previous);
		outxCtsFlowMask = BitVector32.CreateMask(previous);
		outxDsrFlowMask = BitVector32.CreateMask(outxCtsFlowMask);
		dsrSensitivityMask = BitVector32.CreateMask(outxDsrFlowMask);
		txContinueOnXoffMask = BitVector32.CreateMask(dsrSensitivityMask);
		outXFlowMask = BitVector32.CreateMask(txContinueOnXoffMask);
		inXFlowMask = BitVector32.CreateMask(outXFlowMask);
		// Bits 12 and 13 are skipped the same way, leaving replaceErrorMask on bit 14.
		previous = BitVector32.CreateMask(inXFlowMask);
		previous = BitVector32.CreateMask(previous);
		replaceErrorMask = BitVector32.CreateMask(previous);
		// Four one-bit sections advance the offset to 4, so paritySection covers exactly the two
		// bits the masks skipped.
		BitVector32.Section section = BitVector32.CreateSection(1);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		paritySection = BitVector32.CreateSection(2, section);
		// Six one-bit sections move to offset 12, where stopBitsSection, created with a maximum of
		// 3, takes two bits.
		section = BitVector32.CreateSection(1, paritySection);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		section = BitVector32.CreateSection(1, section);
		stopBitsSection = BitVector32.CreateSection(3, section);
		section = BitVector32.CreateSection(1, stopBitsSection);
	}
}
