/*
 * Emulates a TaxIS port on top of a local file named by PortName. Instead of sending bytes to a
 * device, each write becomes a two-letter command for a RecordFileHandler, and that handler's
 * result becomes the bytes ReadByte returns later. Open creates the file with a one-block header
 * when it is missing, or checks that an existing file belongs to the configured serial number.
 * Mode is the only open/closed state, and the class keeps no file handle between calls. Writes,
 * the Dirty* helpers and SetSize go through the shared InBuffer/OutBuffer pair, while the
 * checksum, block-index and serial-number queries call the handler directly.
 */
namespace TaxisDrv.CHDU
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Diagnostics.CodeAnalysis;
    using System.IO;
    using System.Linq;
    using System.Text;
    using Contracts;
    using global::TaxisDrv.Common;
    using System.IO.Ports;
    
    /// <summary>
    /// Rozhranie CHDU zariadenia
    /// </summary>
    public class TaxISFilePort : ITaxISPort, IDisposable
    {
        /// <summary>
        /// Every constructor chain ends in the private constructor, which replaces this instance
        /// with a RecordFileHandler, so all Process calls below go to that handler.
        /// </summary>
        HandlerRegistry msg = new HandlerRegistry();

        /// <summary>
        /// Both lists are List&lt;byte&gt; from construction. WriteInternal casts InBuffer to
        /// List&lt;byte&gt;, so storing any other IList&lt;byte&gt; here would make that cast
        /// throw.
        /// </summary>
        IList<byte> _inBuffer;
        /// <summary>
        /// Holds the handler's answer to the last write, and ReadByte consumes it from the front.
        /// Each successful command swaps in a new list rather than filling this one in place.
        /// </summary>
        IList<byte> _outBuffer;

        /// <summary>
        /// Sole source of IsOpen; only Open, Close and Dispose change it.
        /// </summary>
        EBinaryHandlerMode _binaryMode;
        /// <summary>
        /// Null means no expected serial. Open then writes a fixed default into a new file and, for
        /// an existing file, compares the file's serial only with itself.
        /// </summary>
        readonly long? _serialNumber;
        /// <summary>
        /// Fixed at 512; it sizes the header Open writes and is passed to every handler call.
        /// </summary>
        long _blockSize;

        /// <summary>
        /// The serial settings below are only stored and returned. The [DefaultValue] attributes on
        /// their properties are metadata, so the fields start at 0, false or null; PortName, for
        /// example, is null rather than COM1 until it is set.
        /// </summary>
        int _dataBits;
        bool _rtsEnable;
        string _portName;
        int _readTimeout;
        StopBits _stopBits;
        int _writeTimeout;
        Parity _parity;
        int _baudRate;

        public TaxISFilePort() : this(null)
        {
        }

        public TaxISFilePort(long serialNumber) : this((long?)serialNumber)
        {
        }
       

        /// <summary>
        /// Sets up the state every public constructor relies on: closed mode, 512-byte blocks, the
        /// record handler and two empty buffers.
        /// </summary>
        TaxISFilePort(long? serialNumber)
        {
            _blockSize = 512;
            _binaryMode = EBinaryHandlerMode.Closed;
            msg = new RecordFileHandler();
            SetInternalInBuffer(new List<byte>());
            SetInternalOutBuffer(new List<byte>());
            _serialNumber = serialNumber;
        }

        #region ITaxISPort Members
        
        /// <summary>
        /// Gets or sets Data Bits
        /// <para>
        /// DefaultValue is 8
        /// </para>
        /// </summary>
        [DefaultValue(8)]
        [Browsable(true)]
        [MonitoringDescription("DataBits")]
        [SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")]
        public int DataBits
        {
            get
            {
                return _dataBits;
            }
            set
            {
                _dataBits = value;
            }
        }

        /// <summary>
        /// Gets or sets Request To Send Enable
        /// <para>
        /// DefaultValue is false
        /// </para>
        /// </summary>
        [MonitoringDescription("RtsEnable")]
        [DefaultValue(false)]
        [Browsable(true)]
        public bool RtsEnable
        {
            get
            {
                return _rtsEnable;
            }
            set
            {
                _rtsEnable = value;
            }
        }

        /// <summary>
        /// Gets value indicating whether this instance is open.
        /// </summary>
        [Browsable(false)]
        public bool IsOpen { get { return (Mode == EBinaryHandlerMode.Open); } }
        /// <summary>
        /// Gets a value that indicates the state of the Carrier Detect (CD) line for the port ... NotImplemented
        /// </summary>
        public bool CDHolding { get { return false; } }
        /// <summary>
        /// Gets a value that indicates the state of the Clear-to-Send(CTS) line for the port ... NotImplemented
        /// </summary>
        public bool CtsHolding { get { return false; } }
        /// <summary>
        /// Gets a value that indicates the state of the Data Set Ready (DSR) signal for the port... NotImplemented
        /// </summary>
        public bool DsrHolding { get { return false; } }

        #region IPort Members

        /// <summary>
        /// Gets a value indicating whether this instance is open port.
        /// </summary>
        public bool IsOpenPort { get { return IsOpen; } }
        /// <summary>
        /// Gets a value indicating whether this instance is hardware port.
        /// </summary>
        public bool IsHardwarePort { get { return false; } }
        /// <summary>
        /// Gets or sets the name of the port.
        /// <para>
        /// DefaultValue is "COM1"
        /// </para>
        /// </summary>
        [DefaultValue("COM1")]
        [Browsable(true)]
        [MonitoringDescription("PortName")]
        public string PortName
        {
            get
            {
                return _portName;
            }
            set
            {
                _portName = value;
            }
        }

        /// <summary>
        /// Gets or sets the read timeout.
        /// <para>
        /// DefaultValue is -1
        /// </para>
        /// </summary>
        [DefaultValue(-1)]
        [MonitoringDescription("ReadTimeout")]
        [Browsable(true)]
        public int ReadTimeout
        {
            get
            {
                return _readTimeout;
            }
            set
            {
                _readTimeout = value;
            }
        }

        /// <summary>
        /// Gets or sets Stop Bits
        /// <para>
        /// DefaultValue is 1
        /// </para>
        /// </summary>
        [DefaultValue(StopBits.One)]
        [MonitoringDescription("StopBits")]
        [Browsable(true)]
        public StopBits StopBits
        {
            get
            {
                return _stopBits;
            }
            set
            {
                _stopBits = value;
            }
        }

        /// <summary>
        /// Gets or sets the write timeout.
        /// <para>
        /// DefaultValue is -1
        /// </para>
        /// </summary>
        [Browsable(true)]
        [MonitoringDescription("WriteTimeout")]
        [DefaultValue(-1)]
        [SuppressMessage("Microsoft.Design", "CA1044:PropertiesShouldNotBeWriteOnly")]
        public int WriteTimeout { get { return _writeTimeout; } set { _writeTimeout = value; } }

        /// <summary>
        /// Gets or sets Parity
        /// <para>
        /// DefaultValue is None
        /// </para>
        /// </summary>
        [MonitoringDescription("Parity")]
        [DefaultValue(Parity.None)]
        [Browsable(true)]
        public Parity Parity
        {
            get
            {
                return _parity;
            }
            set
            {
                _parity = value;
            }
        }

        /// <summary>
        /// Gets or sets the Baud rate
        /// <para>
        /// DefaultValue is 9600
        /// </para>
        /// </summary>
        [Browsable(true)]
        [DefaultValue(9600)]
        [MonitoringDescription("BaudRate")]
        public int BaudRate
        {
            get
            {
                return _baudRate;
            }
            set
            {
                _baudRate = value;
            }
        }
        /// <summary>
        /// Gets or sets the in buffer.
        /// </summary>
        [SuppressMessage("Microsoft.Performance", "CA1819:PropertiesShouldNotReturnArrays")]
        public IList<byte> InBuffer { get { return _inBuffer; } }
        private void SetInternalInBuffer(IList<byte> buffer)
        {
            _inBuffer = buffer;
        }

        /// <summary>
        /// Gets or sets the out buffer.
        /// </summary>
        [SuppressMessage("Microsoft.Performance", "CA1819:PropertiesShouldNotReturnArrays")]
        public IList<byte> OutBuffer { get { return _outBuffer; } }
        /// <summary>
        /// Receives the handler's result cast with 'as', so it stores null whenever Process returns
        /// something other than an IList&lt;byte&gt;; ReadByte then throws NullReferenceException.
        /// </summary>
        private void SetInternalOutBuffer(IList<byte> buffer)
        {
            _outBuffer = buffer;
        }

        #endregion

        #region IBinaryHandler Members
        /// <summary>
        /// Gets or sets the mode.
        /// <para>
        /// DefaultValue is Closed
        /// </para>
        /// </summary>
        public EBinaryHandlerMode Mode
        {
            get
            {
                return _binaryMode;
            }
        }
        /// <summary>
        /// Gets or sets the block size - block size for binary data
        /// <para>
        /// DefaultValue is 512
        /// </para>
        /// </summary>
        public long BlockSize
        {
            get
            {
                return _blockSize;
            }
        }
        /// <summary>
        /// Gets Serial number
        /// </summary>
        public long? SerialNumber
        {
            get
            {
                return _serialNumber;
            }
        }

        #endregion
        #endregion

        #region IReaderService Members
        /// <summary>
        /// Closes this instance.
        /// </summary>
        public void Dispose()
        {
            // Dispose and Close only set Mode back to Closed. The file was already closed when
            // Open's using block ended, and this class holds no handle to it.
            if (IsOpen)
                _binaryMode = EBinaryHandlerMode.Closed;
        }

        public void Close()
        {
            if (IsOpen) _binaryMode = EBinaryHandlerMode.Closed;
        }

        /// <summary>
        /// Clears the list in place, so any caller holding the InBuffer reference sees it emptied.
        /// </summary>
        public void DiscardInBuffer()
        {
            InBuffer.Clear();
        }

        public void DiscardOutBuffer()
        {
            OutBuffer.Clear();
        }

        public void Open()
        {
            try
            {
                // Mode is set to Open before the checks so the BinaryHandlerInfo built by
                // GetSerialNumber carries the Open mode. The catch below undoes this on any
                // failure.
                _binaryMode = EBinaryHandlerMode.Open;
                // A missing file is created with a single header block of BlockSize bytes.
                // File.Exists reports false for a null PortName too, so File.Open then throws and
                // the catch closes the port.
                if (!File.Exists(this.PortName))
                {
                    // Create file!
                    using (var fs = new BinaryWriter(File.Open(this.PortName, FileMode.OpenOrCreate)))
                    {
                        // Without a configured serial number the header gets a fixed default
                        // value.
                        long sn = this.SerialNumber.HasValue ? this.SerialNumber.Value : 1111111111L;

                        List<byte> output = new List<byte>();
                        // The header is PadTo up to 12 bytes, then the bytes 101 and 0, then the
                        // serial through BConvert.LongToBytes with length 4, then its decimal text
                        // in ASCII. If PadTo fills to the given length, the text starts at offset
                        // 18.
                        CryptoHelper.PadTo(output, 12);
                        output.Add(101);
                        output.Add(0);
                        output.AddRange(BConvert.LongToBytes(sn, 4));
                        // The format string pads to at least eight digits: 1234 becomes
                        // "00001234", while the default 1111111111 keeps all ten digits.
                        var nazovprv = sn.ToString("00000000");
                        output.AddRange(System.Text.Encoding.ASCII.GetBytes(nazovprv));
                        // The final pad grows the header to one full block, 512 bytes by default.
                        CryptoHelper.PadTo(output, (int)this.BlockSize);

                        fs.Write(output.ToArray(), 0, output.Count);
                    }
                }
                else
                {
                    // With no configured serial, sn is read from the file and compared with a
                    // second read of the same value, so only a configured serial can fail this
                    // check. A mismatch throws TaxisDrvException 4015.
                    var sn = this.SerialNumber.HasValue ? this.SerialNumber.Value : GetSerialNumber();
                    if (sn != GetSerialNumber())
                        throw new TaxisDrvException(4015, "Port v zariadenie nepatria!");
                }
            }
            catch (Exception ex)
            {
                // Any failure, whether an ownership mismatch or a file error, leaves the port
                // Closed before the exception propagates.
                _binaryMode = EBinaryHandlerMode.Closed;
                throw ex;
            }
        }
        #endregion

        #region IPort Members
        public int Read(byte[] buffer, int offset, int count)
        {
            return 0;
        }
        /// <summary>
        /// Pops the first byte of the answer left by the last write. Once that answer is used up,
        /// or when the last command was ignored, it throws a plain Exception.
        /// </summary>
        public int ReadByte()
        {
            int Res = 0;
            if (OutBuffer.Count > 0)
            {
                Res = OutBuffer[0];
                OutBuffer.RemoveAt(0);
            }
            else
            {
                throw new Exception();
            }
            return Res;
        }

        public void Write(byte[] Buffer, int Offset, int Count)
        {
            Write(Buffer, Offset, Count, false, null);
        }

        /// <summary>
        /// Shared path for public writes and the Dirty* helpers. When forcelength is set, the
        /// command goes to the handler wrapped in an IndexedFile carrying index instead of a
        /// BinaryHandlerInfo.
        /// </summary>
        void Write(byte[] Buffer, int Offset, int Count, bool forcelength, uint? index)
        {
            if (Buffer == null)
            {
                throw new ArgumentNullException("Buffer");
            }
            if (!IsOpen)
            {
                throw new InvalidOperationException("Reader Is Not Open!");
            }

            // Offset and Count are each checked against the array length here, and their sum on
            // the next check. For example, a 10-byte array with Offset 4 and Count 8 passes this
            // test but fails the sum (12 > 10).
            if (Offset < 0 || Count < 0 || Offset > Buffer.Length || Count > Buffer.Length)
            {
                throw new ArgumentOutOfRangeException("Reader Is Not Open!");
            }

            if (Offset + Count > Buffer.Length)
            {
                throw new ArgumentException("QuickBuffer is not consistent!");
            }

            // Both buffers are emptied first, so the out buffer never mixes answers from two
            // commands, and an ignored command leaves it empty.
            DiscardInBuffer();
            DiscardOutBuffer();

            // Naplnenie obsahu InBufferu
            for (int i = Offset, j = 0; i < Buffer.Length && j < Count; i++, j++)
            {
                InBuffer.Add(Buffer[i]);
            }
            #region PREPROCESINGS
            WriteInternal(forcelength, index);
            #endregion
            // The request bytes are dropped after processing; only the answer stays for ReadByte.
            DiscardInBuffer();
        }
        #endregion

        #region ITaxISPort Members

        #region IPort Members

        /// <summary>
        /// Writes the specified text.
        /// </summary>
        /// <param name="Text">The text.</param>
        /// <exception cref="ArgumentNullException"></exception>
        /// <exception cref="InvalidOperationException"></exception>
        public void Write(string Text)
        {
            // An empty string is rejected with the same ArgumentNullException as null.
            if (string.IsNullOrEmpty(Text))
            {
                throw new ArgumentNullException("Buffer");
            }
            if (!IsOpen)
            {
                throw new InvalidOperationException("Reader Is Not Open!");
            }

            if (Text != null)
            {
                // Text goes out as UTF-16 (Encoding.Unicode), two bytes per ordinary character. A
                // string therefore needs four such characters to reach the 8-byte minimum
                // WriteInternal needs for a real command, and shorter text is dispatched as "??".
                byte[] bytes = Encoding.Unicode.GetBytes(Text);
                Write(bytes, 0, bytes.Length);
            }
        }

        #endregion
        #endregion

        #region Internal TaxIS methods
        /// <summary>
        /// The first two request bytes, read as ASCII, pick the handler command. For example, a
        /// SetSize request of "CH" plus 8 size bytes is 10 bytes long and dispatches "CH". Requests
        /// shorter than 8 bytes go to "??" with the same buffer.
        /// </summary>
        void WriteInternal(bool forcelength, uint? index)
        {
            #region PREPROCESINGS
            if (InBuffer.Count >= 8)
            {
                // Handler exceptions in this branch are swallowed. A failed command then leaves
                // the out buffer as the empty list Write just cleared, so the next ReadByte
                // throws.
                try
                {
                    if (!forcelength)
                    {
                        char[] chars = System.Text.Encoding.ASCII.GetChars(((List<byte>)InBuffer).ToArray(), 0, 2);
                        SetInternalOutBuffer(this.msg.Process(new String(chars), new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler)) as IList<byte>);
                    }
                    else
                    {
                        char[] chars = System.Text.Encoding.ASCII.GetChars(((List<byte>)InBuffer).ToArray(), 0, 2);
                        SetInternalOutBuffer(this.msg.Process(new String(chars), new IndexedFile(this.PortName, true, this.InBuffer, Mode, BlockSize, true, this.OutputHandler, index)) as IList<byte>);
                    }
                }
                catch (Exception)
                {
                    // IGNORED COMMAND
                }
                #endregion
            }
            else
            {
                SetInternalOutBuffer(this.msg.Process("??", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler)) as IList<byte>);
            }
        }
        /// <summary>
        /// Callback passed to every handler info; it ignores its arguments and returns null for
        /// every request.
        /// </summary>
        object OutputHandler(byte[] request, IList<byte> eventdata)
        {
            return null;
        }
        /// <summary>
        /// Builds the two-letter read command chosen by FullBlock and passes it with Count 8 and
        /// the block index to the forced-length write path.
        /// </summary>
        [SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId = "answer")]
        public void DirtyRead(uint Idx, bool FullBlock)
        {
            List<byte> buffer = new List<byte>();
            if (FullBlock)
            {
                buffer.AddRange(System.Text.Encoding.ASCII.GetBytes("CD"));
            }
            else
            {
                buffer.AddRange(System.Text.Encoding.ASCII.GetBytes("CE"));
            }

            Write(buffer.ToArray(), 0, 8, true, Idx);
        }

        /// <summary>
        /// Request layout is the 2-byte command chosen by WithPrint, the payload length as ushort,
        /// quickIndex as uint (both in BitConverter's machine byte order), then the payload. A
        /// 3-byte payload gives 2+2+4+3 = 11 bytes. Idx and quickIndex are truncated to uint.
        /// </summary>
        public void DirtyWrite(long Idx, long quickIndex, byte[] Buffer, bool WithPrint)
        {
            List<byte> buffer = new List<byte>();
            if (WithPrint)
            {
                buffer.AddRange(System.Text.Encoding.ASCII.GetBytes("PD"));
            }
            else
            {
                buffer.AddRange(System.Text.Encoding.ASCII.GetBytes("CF"));
            }

            buffer.AddRange(BitConverter.GetBytes((ushort)Buffer.Length));
            buffer.AddRange(BitConverter.GetBytes((uint)quickIndex));
            buffer.AddRange(Buffer);
            Write(buffer.ToArray(), 0, buffer.Count, true, (uint)Idx);
        }

        /// <summary>
        /// Sends "CH" followed by the 8 bytes of size in machine byte order through the plain write
        /// path; any answer stays in OutBuffer.
        /// </summary>
        public void SetSize(long size)
        {
            List<byte> buffer = new List<byte>();
            buffer.AddRange(System.Text.Encoding.ASCII.GetBytes("CH"));
            buffer.AddRange(BitConverter.GetBytes(size));
            Write(buffer.ToArray(), 0, buffer.Count);
        }

        /// <summary>
        /// Writes the check sum.
        /// </summary>
        /// <exception cref="InvalidOperationException"></exception>
        public void WriteCheckSum()
        {
            // "CC" and then "CB" run directly on the handler with the current InBuffer, which is
            // empty after any completed write, and both results are discarded.
            if (!this.IsOpen)
                throw new InvalidOperationException("Port nie je otvoreny!");
            this.msg.Process("CC", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler));
            this.msg.Process("CB", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler));
        }

        public string ReadCheckSum()
        {
            // Returns null when the handler answers with anything other than a string.
            return this.msg.Process("CB", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler)) as string;
        }

        /// <summary>
        /// Works like ReadCheckSum but with the "CA" command; neither method checks whether the
        /// port is open.
        /// </summary>
        public string GetAktualCheckSum()
        {
            return this.msg.Process("CA", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler)) as string;
        }

        /// <summary>
        /// Gets the first index of the block. For example A4, B4 is 4.
        /// </summary>
        /// <returns></returns>
        public long GetFirstBlockIndex()
        {
            long firstblockindex = 0;
            object o = this.msg.Process("CM", new BinaryHandlerInfo(this.PortName, this.InBuffer, Mode, BlockSize, true, this.OutputHandler));
            // Only uint or long answers count; any other result, including null, yields 0.
            if (o is uint || o is long)
                firstblockindex = Convert.ToInt64(o);
            return firstblockindex;
        }
        public long GetSerialNumber()
        {
            // The request carries a fixed ASCII byte string instead of InBuffer, and the serial
            // comes from bytes 4 to 7 of the answer. An answer that is not a List<byte> gives null
            // and a NullReferenceException, and one shorter than 8 bytes makes GetRange throw.
            List<byte> responsepacket = (this.msg.Process("CV", new BinaryHandlerInfo(this.PortName, Encoding.ASCII.GetBytes("PRJEZ"), Mode, BlockSize, true, this.OutputHandler))) as List<byte>;
            return BConvert.BytesToLong(responsepacket.GetRange(4, 4));
        }

        #endregion

        #region IFlashTable Members

        int DeleteBlocks(IList<int> blockIndexes)
        {
            // The handler's answer is unboxed to int, so a result of any other type throws.
            return (int)this.msg.Process("CL", new IndexedBinaryHandlerInfo(this.PortName, blockIndexes, Mode, BlockSize, true));
        }

        public int DeleteBlocks(long start, long count)
        {
            List<int> list = new List<int>();
            // The loop runs from start up to and including count: start 2 and count 5 yields
            // indexes 2, 3, 4 and 5. A count below start yields an empty list.
            for (int idx = (int)start; idx <= count; idx++)
            {
                list.Add(idx);
            }
            return DeleteBlocks(list);
        }
        #endregion
    }
}
