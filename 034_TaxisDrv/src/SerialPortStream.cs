/*
 * Provides a Stream over a serial device through native helper calls on an integer descriptor. The
 * constructor opens the device, checks the baud rate, applies framing and handshake, and sets the
 * DTR and RTS lines. Read polls for up to the read timeout before reading, and Write hands its
 * timeout to the native write. Native failures reported through error return values raise
 * IOException through ThrowIOException. Dispose closes the descriptor once, after which Read and
 * Write throw ObjectDisposedException.
 */
using System;
using System.IO;
using System.IO.Ports;
using System.Runtime.InteropServices;

internal sealed class SerialPortStream : Stream, ISerialLink, IDisposable
{
	[DllImport("MonoPosixHelper", EntryPoint = "open_serial", SetLastError = true)]
	private static extern int OpenSerial(string device);

	[DllImport("MonoPosixHelper", EntryPoint = "read_serial", SetLastError = true)]
	private static extern int ReadSerial(int fd, byte[] buffer, int offset, int count);

	[DllImport("MonoPosixHelper", EntryPoint = "poll_serial", SetLastError = true)]
	private static extern bool PollSerial(int fd, out int error, int timeout);

	[DllImport("MonoPosixHelper", EntryPoint = "write_serial", SetLastError = true)]
	private static extern int WriteSerial(int fd, byte[] buffer, int offset, int count, int timeout);

	[DllImport("MonoPosixHelper", EntryPoint = "close_serial", SetLastError = true)]
	private static extern int CloseSerial(int fd);

	[DllImport("MonoPosixHelper", EntryPoint = "set_attributes", SetLastError = true)]
	private static extern bool SetAttributes(int fd, int baud_rate, Parity parity, int data_bits, StopBits sb, Handshake hs);

	[DllImport("MonoPosixHelper", EntryPoint = "get_bytes_in_buffer", SetLastError = true)]
	private static extern int GetBytesInBuffer(int fd, int input);

	[DllImport("MonoPosixHelper", EntryPoint = "discard_buffer", SetLastError = true)]
	private static extern int DiscardBuffer(int fd, bool discard_in);

	[DllImport("MonoPosixHelper", EntryPoint = "get_signals", SetLastError = true)]
	private static extern PortSettings GetSignals(int fd, out int error);

	[DllImport("MonoPosixHelper", EntryPoint = "set_signal", SetLastError = true)]
	private static extern int SetSignal(int fd, PortSettings signal, bool value);

	[DllImport("MonoPosixHelper", EntryPoint = "breakprop", SetLastError = true)]
	private static extern int BreakProp(int fd);

	[DllImport("libc", EntryPoint = "strerror")]
	private static extern IntPtr StrError(int errnum);

	[DllImport("MonoPosixHelper", EntryPoint = "is_baud_rate_legal")]
	private static extern bool IsBaudRateLegal(int baud_rate);

	public SerialPortStream(string portName, int baudRate, int dataBits, Parity parity, StopBits stopBits, bool dtrEnable, bool rtsEnable, Handshake handshake, int readTimeout, int writeTimeout, int readBufferSize, int writeBufferSize)
	{
		// OpenSerial returns -1 on failure, and then the constructor throws straight away.
		handle = OpenSerial(portName);
		if (handle == -1)
		{
			ThrowIOException();
		}
		// The helper's legality check runs before any attributes are applied. A rejected rate
		// raises ArgumentOutOfRangeException.
		ValidateBaudRate(baudRate);
		if (!SetAttributes(handle, baudRate, parity, dataBits, stopBits, handshake))
		{
			ThrowIOException();
		}
		// Timeouts passed here skip the range check the property setters apply.
		this.readTimeout = readTimeout;
		this.writeTimeout = writeTimeout;
		SetPortSettings(PortSettings.Dtr, dtrEnable);
		// With RequestToSend or RequestToSendXOnXOff handshaking the RTS line is left to the
		// handshake, so rtsEnable is ignored.
		if (handshake != Handshake.RequestToSend && handshake != Handshake.RequestToSendXOnXOff)
		{
			SetPortSettings(PortSettings.Rts, rtsEnable);
		}
	}

	public override bool CanRead
	{
		get
		{
			return true;
		}
	}

	public override bool CanSeek
	{
		get
		{
			return false;
		}
	}

	public override bool CanWrite
	{
		get
		{
			return true;
		}
	}

	public override bool CanTimeout
	{
		get
		{
			return true;
		}
	}

	public override int ReadTimeout
	{
		get
		{
			return readTimeout;
		}
		set
		{
			// Accepts -1 and any non-negative value and passes it unchanged to the native poll.
			if (value < 0 && value != -1)
			{
				throw new ArgumentOutOfRangeException(ResourceDecoder.Lookup(1840689459));
			}
			readTimeout = value;
		}
	}

	public override int WriteTimeout
	{
		get
		{
			return writeTimeout;
		}
		set
		{
			if (value < 0 && value != -1)
			{
				throw new ArgumentOutOfRangeException(ResourceDecoder.Lookup(1840689480));
			}
			writeTimeout = value;
		}
	}

	public override long Length
	{
		get
		{
			throw new NotSupportedException();
		}
	}

	public override long Position
	{
		get
		{
			throw new NotSupportedException();
		}
		set
		{
			throw new NotSupportedException();
		}
	}

	/// <summary>
	/// Does nothing, because this class keeps no buffer of its own: Write passes data straight to
	/// the native call.
	/// </summary>
	public override void Flush()
	{
	}

	public override int Read([In] [Out] byte[] buffer, int offset, int count)
	{
		this.CheckDisposed();
		if (buffer == null)
		{
			throw new ArgumentNullException(ResourceDecoder.Lookup(1840689501));
		}
		if (offset < 0 || count < 0)
		{
			throw new ArgumentOutOfRangeException(ResourceDecoder.Lookup(1840689279));
		}
		if (buffer.Length - offset < count)
		{
			throw new ArgumentException(ResourceDecoder.Lookup(1840689305), ResourceDecoder.Lookup(1840689318));
		}
		int num;
		// The poll reports errors through num separately from its result. The error is checked
		// first, so a failing poll raises IOException rather than TimeoutException. A false result
		// without an error means no data arrived within readTimeout.
		bool flag = PollSerial(handle, out num, readTimeout);
		if (num == -1)
		{
			ThrowIOException();
		}
		if (!flag)
		{
			throw new TimeoutException();
		}
		// May return fewer bytes than count; the native count is returned unchanged.
		int num2 = ReadSerial(handle, buffer, offset, count);
		if (num2 == -1)
		{
			ThrowIOException();
		}
		return num2;
	}

	public override long Seek(long offset, SeekOrigin origin)
	{
		throw new NotSupportedException();
	}

	public override void SetLength(long value)
	{
		throw new NotSupportedException();
	}

	public override void Write(byte[] buffer, int offset, int count)
	{
		this.CheckDisposed();
		if (buffer == null)
		{
			throw new ArgumentNullException(ResourceDecoder.Lookup(1840689490));
		}
		if (offset < 0 || count < 0)
		{
			throw new ArgumentOutOfRangeException();
		}
		if (buffer.Length - offset < count)
		{
			throw new ArgumentException(ResourceDecoder.Lookup(1840689305), ResourceDecoder.Lookup(1840689318));
		}
		// Every negative result from the native write becomes TimeoutException, whatever its
		// cause.
		if (WriteSerial(handle, buffer, offset, count, writeTimeout) < 0)
		{
			throw new TimeoutException(ResourceDecoder.Lookup(1840689511));
		}
	}

	protected override void Dispose(bool disposing)
	{
		// The disposed flag is set before closing, so a close that fails and throws is not retried
		// by a later Dispose or by the finalizer. Both disposing paths close the descriptor.
		if (disposed)
		{
			return;
		}
		disposed = true;
		if (CloseSerial(handle) != 0)
		{
			ThrowIOException();
		}
	}

	/// <summary>
	/// Closing goes through IDisposable.Dispose, so it also suppresses finalization.
	/// </summary>
	public override void Close()
	{
		((IDisposable)this).Dispose();
	}

	void IDisposable.Dispose()
	{
		this.Dispose(true);
		GC.SuppressFinalize(this);
	}

	~SerialPortStream()
	{
		// An IOException from a failed close is swallowed so it cannot escape the finalizer. Other
		// exception types are not caught.
		try
		{
			this.Dispose(false);
		}
		catch (IOException)
		{
		}
	}

	private void CheckDisposed()
	{
		if (disposed)
		{
			throw new ObjectDisposedException(this.GetType().FullName);
		}
	}

	public void Configure(int baudRate, Parity parity, int dataBits, StopBits stopBits, Handshake handshake)
	{
		if (!SetAttributes(handle, baudRate, parity, dataBits, stopBits, handshake))
		{
			ThrowIOException();
		}
	}

	/// <summary>
	/// Returns the count that get_bytes_in_buffer reports for input argument 1; no byte is read
	/// from the port. GetBytesToRead asks with 0.
	/// </summary>
	public int ReadByte()
	{
		int num = GetBytesInBuffer(handle, 1);
		if (num == -1)
		{
			ThrowIOException();
		}
		return num;
	}

	public int GetBytesToRead()
	{
		int num = GetBytesInBuffer(handle, 0);
		if (num == -1)
		{
			ThrowIOException();
		}
		return num;
	}

	/// <summary>
	/// Only discards with discard_in set to true. Reset makes the same call with false.
	/// </summary>
	public void Open()
	{
		if (DiscardBuffer(handle, true) != 0)
		{
			ThrowIOException();
		}
	}

	public void Reset()
	{
		if (DiscardBuffer(handle, false) != 0)
		{
			ThrowIOException();
		}
	}

	public PortSettings GetPortSettings()
	{
		int num;
		PortSettings settings = GetSignals(handle, out num);
		if (num == -1)
		{
			ThrowIOException();
		}
		return settings;
	}

	public void SetPortSettings(PortSettings signal, bool value)
	{
		// Rejects values outside Cd..Rts as well as Cd, Cts and Dsr themselves. The constructor's
		// Dtr and Rts calls go through this check.
		if (signal < PortSettings.Cd || signal > PortSettings.Rts || signal == PortSettings.Cd || signal == PortSettings.Cts || signal == PortSettings.Dsr)
		{
			throw new Exception(ResourceDecoder.Lookup(1840689541));
		}
		if (SetSignal(handle, signal, value) == -1)
		{
			ThrowIOException();
		}
	}

	/// <summary>
	/// Acts only when value is true, by calling breakprop; false does nothing.
	/// </summary>
	public void SetRtsEnable(bool value)
	{
		if (value && BreakProp(handle) == -1)
		{
			ThrowIOException();
		}
	}

	private static void ThrowIOException()
	{
		// The error code is the one saved by the failing SetLastError import. The strerror import
		// does not set it, so the code is still intact when the message text is read.
		int lastWin32Error = Marshal.GetLastWin32Error();
		string text = Marshal.PtrToStringAnsi(StrError(lastWin32Error));
		throw new IOException(text);
	}

	private void ValidateBaudRate(int baudRate)
	{
		if (!IsBaudRateLegal(baudRate))
		{
			throw new ArgumentOutOfRangeException(ResourceDecoder.Lookup(1840689576), ResourceDecoder.Lookup(1840689597));
		}
	}

	private int handle;

	private int readTimeout;

	private int writeTimeout;

	private bool disposed;
}
