/*
 * Drives a serial device directly through kernel32. Open obtains a handle with CreateFile, updates
 * the device control block with the configured baud rate and writes the timeout block. Read and
 * Write then call ReadFile and WriteFile synchronously on that handle. The handle, the DCB and the
 * timeout structure are fields, refreshed by read-modify-write calls. Timeouts may be set before
 * or after Open, and once the handle is open a changed value is pushed to the device at once. One
 * helper turns Win32 failures into exceptions, and a short read or write is reported as
 * TimeoutException.
 */
namespace TaxisDrv.CHDU
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.IO.Ports;
    using System.Runtime.InteropServices;
    using System.Text;
    using Microsoft.Win32;
    using Microsoft.Win32.SafeHandles;
    
    /// <summary>
    /// Serial native port for TaxIS devices
    /// </summary>
    public sealed class TaxISSerialNativePort : ITaxISPort, IDisposable
    {
        /// <summary>
        /// Starts with no handle, so IsOpenPort and IsOpen are false until Open succeeds.
        /// </summary>
        public TaxISSerialNativePort()
        {
            hComm = null;
            dcb = new SerialDcb();
            timeouts = new HashState();
        }
        public TaxISSerialNativePort(string portName)
            : this()
        {
            this.PortName = portName;
        }
        #region APIs

        #region OpenFile
        /// <summary>
        /// Imported under the name OpenFile but bound to the CreateFile entry point; SafeFileHandle
        /// wraps the returned handle so Close can release it.
        /// </summary>
        [DllImport("kernel32.dll", EntryPoint = "CreateFile", SetLastError = true, CharSet = CharSet.Auto)]
        static extern SafeFileHandle OpenFile(
                        string fileName,
                        FileAccessFlags dwDesiredAccess,
                        FileShareMode dwShareMode,
                        IntPtr securityAttributes,
                        CreationDisposition dwCreationDisposition,
                        FileFlags attrsAndFlags,
                        IntPtr hTemplateFile);
        #endregion
        #region CloseHandle
        [DllImport("kernel32.dll", SetLastError = true)]
        static extern bool CloseHandle(SafeFileHandle hHandle);
        #endregion
        #region GetCommState
        [DllImport("kernel32.dll")]
        private static extern bool GetCommState(SafeFileHandle hFile, ref SerialDcb DCB);
        #endregion
        #region SetCommState
        [DllImport("kernel32.dll")]
        private static extern bool SetCommState(SafeFileHandle hFile, [In] ref SerialDcb lpDCB);
        #endregion
        #region GetCommtimeouts
        [DllImport("kernel32.dll")]
        private static extern bool GetCommTimeouts(SafeFileHandle hFile, ref HashState timeouts);
        #endregion
        #region SetCommTimeOuts
        [DllImport("kernel32.dll")]
        private static extern bool SetCommTimeouts(SafeFileHandle hFile, [In] ref HashState timeouts);
        #endregion
        #region PurgeComm
        [DllImport("kernel32.dll")]
        private static extern bool PurgeComm(SafeFileHandle hFile, EPurgeCommFlags dwFlags);
        #endregion
        #region EscapeCommFunction
        [DllImport("kernel32.dll", SetLastError = true)]
        static extern bool EscapeCommFunction(SafeFileHandle hFile, int dwFunc);
        #endregion
        #region WriteFile
        /// <summary>
        /// Both the write and read imports pass IntPtr.Zero for overlapped on a handle opened
        /// without flags, so each call blocks until the driver completes or the comm timeouts
        /// expire.
        /// </summary>
        [DllImport("kernel32.dll", SetLastError = true)]
        static extern bool WriteFile(SafeFileHandle hFile, byte[] lpBuffer, uint nNumberOfBytesToWrite, ref uint lpNumberOfBytesWritten, IntPtr overlapped);
        #endregion
        #region ReadFile
        [DllImport("kernel32.dll", SetLastError = true)]
        static extern bool ReadFile(SafeFileHandle hFile, [Out] byte[] lpBuffer, uint nNumberOfBytesToRead, out uint lpNumberOfBytesRead, IntPtr overlapped);
        #endregion
        #endregion

        #region Private Members
        /// <summary>
        /// Null when the port was never opened or after a successful Close; an invalid handle from
        /// CreateFile is also reset to null.
        /// </summary>
        private SafeFileHandle hComm;

        /// <summary>
        /// Both structures are filled from the device, edited and written back, so fields not
        /// touched here keep the device's current values.
        /// </summary>
        SerialDcb dcb;
        HashState timeouts;
        #endregion

        #region Port Settings
        /// <summary>
        /// Gets or sets port name
        /// </summary>
        public string PortName { get; set; }

        /// <summary>
        /// Gets or sets baud rate
        /// </summary>
        public int BaudRate { get; set; }

        /// <summary>
        /// Gets or sets stop bits
        /// </summary>
        public StopBits StopBits { get; set; }

        /// <summary>
        /// Gets or sets parity
        /// </summary>
        public Parity Parity { get; set; }

        /// <summary>
        /// Gets or sets data bits
        /// </summary>
        public int DataBits { get; set; }

        /// <summary>
        /// Gets or sets RTS state
        /// </summary>
        public bool RtsEnable { get; set; }

        /// <summary>
        /// Stored even while the port is closed and applied in Open; -1 is sent to the device as 0.
        /// </summary>
        int rTimeOut;
        /// <summary>
        /// Gets or sets Read Timeout
        /// </summary>
        public int ReadTimeout
        {
            get
            {
                return rTimeOut;
            }
            set
            {
                // Setting the same value again does nothing. On an open port a change applies at
                // once: 500 puts 500 into State0 and State1 and 0 into State2 of the timeout
                // block.
                if (rTimeOut != value)
                {
                    rTimeOut = value;
                    if (IsOpenPort)
                    {
                        GetCommTimeouts(this.hComm, ref this.timeouts);
                        this.timeouts.State0 = (uint)(ReadTimeout == -1 ? 0 : ReadTimeout);
                        this.timeouts.State1 = (uint)(ReadTimeout == -1 ? 0 : ReadTimeout);
                        this.timeouts.State2 = 0;
                        SetCommTimeouts(this.hComm, ref this.timeouts);
                    }
                }
            }
        }

        int wTimeOut;
        /// <summary>
        /// Gets or sets Write Timeout
        /// </summary>
        public int WriteTimeout
        {
            get
            {
                return wTimeOut;
            }
            set
            {
                // Follows the same pattern for writes. A change on an open port sets State3 from
                // the value (-1 as 0) and State4 to 0, and leaves the read entries as read back
                // from the device.
                if (wTimeOut != value)
                {
                    wTimeOut = value;
                    if (IsOpenPort)
                    {
                        GetCommTimeouts(this.hComm, ref this.timeouts);
                        this.timeouts.State3 = (uint)(WriteTimeout == -1 ? 0 : WriteTimeout);
                        this.timeouts.State4 = 0;
                        SetCommTimeouts(this.hComm, ref this.timeouts);
                    }

                }

            }
        }
        #endregion

        #region Port States
        /// <summary>
        /// Gets whether the port is open.
        /// </summary>
        public bool IsOpen { get { return hComm != null && !hComm.IsClosed && !hComm.IsInvalid && GetCommState(hComm, ref dcb); } }
        #endregion

        #region IPort and IBinaryPort implementation
        /// <summary>
        /// Gets whether the port is open.
        /// </summary>
        public bool IsOpenPort { get { if (hComm != null && !hComm.IsClosed && !hComm.IsInvalid)return true; else return false; } }

        /// <summary>
        /// Gets is hardware port.
        /// </summary>
        public bool IsHardwarePort { get { return true; } }
        #endregion

        #region ITaxISPort Members

        /// <summary>
        /// Gets a value that indicates the state of the Carrier Detect (CD) line for the port.
        /// </summary>
        public bool CDHolding
        {
            // The modem-line properties always report false; no device line is queried.
            get
            {
                return false;
            }
        }

        public bool CtsHolding
        {
            get
            {
                return false;
            }
        }

        public bool DsrHolding
        {
            get
            {
                return false;
            }
        }

        #endregion

        #region Implementation methods
        /// <summary>
        /// Closes the port.
        /// </summary>
        public void Dispose()
        {
            Close();
        }


        /// <summary>
        /// Closes the port.
        /// </summary>
        public void Close()
        {
            // The handle is dropped only after it reports closed, so a later Open starts from
            // null.
            if (hComm != null)
            {
                if (!hComm.IsClosed)
                    this.hComm.Close();
                if (hComm.IsClosed)
                    hComm = null;
            }
        }

        #region IPort Implementation

        /// <summary>
        /// Opens this instance.
        /// </summary>
        public void Open()
        {
            try
            {
                // Any previous handle is closed first and errors from that are ignored, so Open
                // can be called again on an open port.
                if (hComm != null && !hComm.IsClosed)
                {
                    hComm.Close();
                }
            }
            catch (Exception)
            {
            }

            string path = PortName;
            int num;
            // COM numbers above 9 need the Win32 device namespace prefix, so "COM12" becomes
            // "\\.\COM12". "COM3", or a name whose suffix is not a number, is used as given, and a
            // null PortName throws here.
            if (path.StartsWith("COM", StringComparison.CurrentCultureIgnoreCase)
                && int.TryParse(path.Substring(3), out num)
                && num > 9)
            {
                path = @"\\.\" + path;
            }


            // opens the port with: GENERIC_READ | GENERIC_WRITE, no sharing, no security, existing, no attributes
            this.hComm = OpenFile(path,
                                  (FileAccessFlags)(FileAccessFlags.GENERIC_READ | FileAccessFlags.GENERIC_WRITE),
                                  (FileShareMode)0, IntPtr.Zero, CreationDisposition.OPEN_EXISTING, (FileFlags)0, IntPtr.Zero);


            // The open check is skipped for this error because the handle was just cleared; that
            // check would report a closed port instead of the Win32 error.
            if (this.hComm.IsInvalid)
            {
                this.hComm = null;
                this.ThrowIOExceptionForWin32(true);
            }


            // The DCB is read from the device, changed with the two control-mode setters and the
            // baud rate, and written back.
            GetCommState(this.hComm, ref this.dcb);
            this.dcb.SetStopBitsState(DtrControlMode.Disable);
            this.dcb.SetParityState(RtsControlMode.Disable);
            this.dcb.BaudRate = (uint)this.BaudRate;
            SetCommState(this.hComm, ref this.dcb);


            // Uses the same -1 to 0 mapping as the timeout setters, so values set before Open take
            // effect here.
            GetCommTimeouts(this.hComm, ref this.timeouts);
            this.timeouts.State0 = (uint)(ReadTimeout == -1 ? 0 : ReadTimeout);
            this.timeouts.State1 = (uint)(ReadTimeout == -1 ? 0 : ReadTimeout);
            this.timeouts.State2 = 0;
            this.timeouts.State3 = (uint)(WriteTimeout == -1 ? 0 : WriteTimeout);
            this.timeouts.State4 = 0;


            SetCommTimeouts(this.hComm, ref this.timeouts);
        }

        /// <summary>
        /// Discards received data from the receive buffer.
        /// </summary>
        public void DiscardInBuffer()
        {
            // Only an open port is purged; on a closed port the call does nothing, and a failing
            // PurgeComm raises the Win32 error.
            if (IsOpenPort && !PurgeComm(this.hComm, EPurgeCommFlags.PURGE_RXCLEAR))
            {
                this.ThrowIOExceptionForWin32(false);
            }
        }

        /// <summary>
        /// Discards data from the transmit buffer.
        /// </summary>
        public void DiscardOutBuffer()
        {
            if (IsOpenPort && !PurgeComm(this.hComm, EPurgeCommFlags.PURGE_TXCLEAR))
            {
                this.ThrowIOExceptionForWin32(false);
            }
        }

        /// <summary>
        /// Reads from the port.
        /// </summary>
        /// <param name="buffer">The buffer.</param>
        /// <param name="offset">The offset.</param>
        /// <param name="count">The count.</param>
        /// <returns></returns>
        public int Read(byte[] buffer, int offset, int count)
        {
            uint read = 0;
            // A read that returns fewer bytes than count within the timeouts throws
            // TimeoutException, so any returned value equals count. For example, count 10 with 7
            // bytes received throws.
            if (!ReadFile(this.hComm, buffer, (uint)count, out read, System.IntPtr.Zero))
            {
                this.ThrowIOExceptionForWin32(false);
            }
            if (read != count)
            {
                throw new System.TimeoutException(string.Format("Read bytes {0} neequal to Count = {1}", read, count));
            }
            return (int)read;
        }
        /// <summary>
        /// Unlike Stream.ReadByte it never returns -1; an empty read ends in the TimeoutException
        /// from Read.
        /// </summary>
        public int ReadByte()
        {
            byte[] buffer = new byte[1];
            Read(buffer, 0, 1);
            return buffer[0];
        }
        public void Write(byte[] buffer, int offset, int count)
        {

            uint written = 0;
            // WriteFile receives the whole array length. The number written is then compared with
            // count, and any difference throws TimeoutException.
            if (!WriteFile(this.hComm, buffer, (uint)buffer.Length, ref written, System.IntPtr.Zero))
            {
                this.ThrowIOExceptionForWin32(false);
            }
            if (written != count)
            {
                throw new System.TimeoutException(string.Format("Out bytes {0} neequal to Count = {1}", written, count));
            }
        }

        public void Write(string text)
        {
            // Null and empty text are both rejected; the text is sent as UTF-8.
            if (string.IsNullOrEmpty(text))
            {
                throw new System.ArgumentNullException("Buffer");
            }
            if (!this.IsOpenPort)
            {
                throw new System.InvalidOperationException("Reader Is Not Open!");
            }
            byte[] buffer = System.Text.Encoding.UTF8.GetBytes(text);
            Write(buffer, 0, buffer.Length);
        }
        #endregion
        #region internal methods
        /// <summary>
        /// When skipOpenCheck is false, a port that no longer reports open yields TaxisDrvException
        /// 4001 in place of the Win32 error. Any other exception from that check is ignored, and
        /// the last Win32 error is raised.
        /// </summary>
        private void ThrowIOExceptionForWin32(bool skipOpenCheck)
        {
            if (!skipOpenCheck)
            {
                try
                {
                    if (!this.IsOpen)
                    {
                        throw new TaxisDrvException(4001, "Port nie je otvoreny!");
                    }
                }
                catch (TaxisDrvException)
                {
                    throw;
                }
                catch (Exception)
                {
                }
            }
            // Marshal converts the thread's last Win32 error into an HRESULT and throws the
            // matching .NET exception.
            Marshal.ThrowExceptionForHR(Marshal.GetHRForLastWin32Error());
        }
        #endregion
        #endregion
    }
}
