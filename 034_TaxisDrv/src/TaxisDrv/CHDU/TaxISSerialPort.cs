namespace TaxisDrv.CHDU
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.IO.Ports;
    /// <summary>
    /// Serial port for TaxIS devices
    /// </summary>
    public sealed class TaxISSerialPort : SerialPort, ITaxISPort, IDisposable
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="TaxISSerialPort"/> class.
        /// </summary>
        public TaxISSerialPort()
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="TaxISSerialPort"/> class.
        /// </summary>
        /// <param name="portName">Name of the port.</param>
        public TaxISSerialPort(string portName)
        {
            // A null or empty name keeps SerialPort's default port name.
            if (!string.IsNullOrEmpty(portName))
                this.PortName = portName;
        }

        #region IPort Members

        /// <summary>
        /// Gets a value indicating whether this instance is hardware port.
        /// </summary>
        public bool IsHardwarePort { get { return true; } }

        /// <summary>
        /// Gets a value indicating whether this instance is open port.
        /// </summary>
        public bool IsOpenPort { get { return this.IsOpen; } }

        #endregion
        #region ITaxISPort Members

        /// <summary>
        /// Gets or sets the name of the port.
        /// </summary>
        /// <value>The name of the port.</value>
        string ITaxISPort.PortName
        {
            get
            {
                // Resolves to the inherited SerialPort property, not this explicit implementation,
                // so there is no recursion.
                return this.PortName;
            }
            set
            {
                this.PortName = value;
            }
        }

        /// <summary>
        /// Gets or sets the baud rate.
        /// </summary>
        /// <value>The baud rate.</value>
        int ITaxISPort.BaudRate
        {
            get
            {
                return this.BaudRate;
            }
            set
            {
                this.BaudRate = value;
            }
        }

        /// <summary>
        /// Gets or sets the stop bits.
        /// </summary>
        /// <value>The stop bits.</value>
        StopBits ITaxISPort.StopBits
        {
            get
            {
                return this.StopBits;
            }
            set
            {
                this.StopBits = value;
            }
        }

        /// <summary>
        /// Gets or sets the parity.
        /// </summary>
        /// <value>The parity.</value>
        Parity ITaxISPort.Parity
        {
            get
            {
                return this.Parity;
            }
            set
            {
                this.Parity = value;
            }
        }

        /// <summary>
        /// Gets or sets the data bits.
        /// </summary>
        /// <value>The data bits.</value>
        int ITaxISPort.DataBits
        {
            get
            {
                return this.DataBits;
            }
            set
            {
                this.DataBits = value;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether [RTS enable].
        /// </summary>
        /// <value><c>true</c> if [RTS enable]; otherwise, <c>false</c>.</value>
        bool ITaxISPort.RtsEnable
        {
            get
            {
                return this.RtsEnable;
            }
            set
            {
                this.RtsEnable = value;
            }
        }

        /// <summary>
        /// Gets or sets the read timeout.
        /// </summary>
        /// <value>The read timeout.</value>
        int ITaxISPort.ReadTimeout
        {
            get
            {
                return this.ReadTimeout;
            }
            set
            {
                this.ReadTimeout = value;
            }
        }

        /// <summary>
        /// Gets or sets the write timeout.
        /// </summary>
        /// <value>The write timeout.</value>
        int ITaxISPort.WriteTimeout
        {
            get
            {
                return this.WriteTimeout;
            }
            set
            {
                this.WriteTimeout = value;
            }
        }

        /// <summary>
        /// Gets a value indicating whether this instance is open.
        /// </summary>
        /// <value><c>true</c> if this instance is open; otherwise, <c>false</c>.</value>
        bool ITaxISPort.IsOpen { get { return this.IsOpen; } }

        /// <summary>
        /// Gets a value that indicates the state of the Carrier Detect (CD) line for the port.
        /// </summary>
        /// <value>The CD holding.</value>
        bool ITaxISPort.CDHolding { get { return this.CDHolding; } }

        /// <summary>
        /// Gets a value that indicates the state of the Clear-to-Send(CTS) line for the port.
        /// </summary>
        /// <value>The CTS holding.</value>
        bool ITaxISPort.CtsHolding { get { return this.CtsHolding; } }

        /// <summary>
        /// Gets a value that indicates the state of the Data Set Ready (DSR) signal for the port.
        /// </summary>
        /// <value>The DSR holding.</value>
        bool ITaxISPort.DsrHolding { get { return this.DsrHolding; } }

        /// <summary>
        /// Closes this instance.
        /// </summary>
        void ITaxISPort.Close()
        {
            this.Close();
        }

        /// <summary>
        /// Discards received data from the receive buffer.
        /// </summary>
        void ITaxISPort.DiscardInBuffer()
        {
            this.DiscardInBuffer();
        }

        /// <summary>
        /// Discards data from the transmit buffer.
        /// </summary>
        void ITaxISPort.DiscardOutBuffer()
        {
            this.DiscardOutBuffer();
        }

        /// <summary>
        /// Opens this instance.
        /// </summary>
        void ITaxISPort.Open()
        {
            this.Open();
        }

        /// <summary>
        /// Reads data from port
        /// </summary>
        /// <param name="buffer">The buffer.</param>
        /// <param name="offset">The offset.</param>
        /// <param name="count">The count.</param>
        /// <returns></returns>
        int ITaxISPort.Read(byte[] buffer, int offset, int count)
        {
            return this.Read(buffer, offset, count);
        }

        /// <summary>
        /// Read byte from port
        /// </summary>
        /// <returns></returns>
        int ITaxISPort.ReadByte()
        {
            return this.ReadByte();
        }

        /// <summary>
        /// Writes the specified buffer.
        /// </summary>
        /// <param name="buffer">The buffer.</param>
        /// <param name="offset">The offset.</param>
        /// <param name="count">The count.</param>
        void ITaxISPort.Write(byte[] buffer, int offset, int count)
        {
            this.Write(buffer, offset, count);
        }

        /// <summary>
        /// Writes the specified text.
        /// </summary>
        /// <param name="buffer">The text.</param>
        void ITaxISPort.Write(string buffer)
        {
            this.Write(buffer);
        }


        #endregion
    }
}
