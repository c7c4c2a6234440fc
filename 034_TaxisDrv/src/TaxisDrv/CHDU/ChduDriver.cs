using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Text;
using System.Threading;
using TaxisDrv.Common;
using TaxisDrv.Devices;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Besides commands sent to the device, the only state kept is the fields below plus the
    /// ChduStateRecord; nothing is cached per block, so every index or block read costs one device
    /// round trip.
    /// </summary>
    public sealed class ChduDriver
    {
        /// <summary>
        /// Backing delegate for CheckPrinterStatus. When it is set, IsPrinterReady(string) raises
        /// it and returns whatever the handler put into the event args, without asking the device.
        /// </summary>
        private CheckPrinterStatusEventHandler checkPrinterStatusHandler;
        /// <summary>
        /// Backing delegate for CheckConnectionPort. When it is set, CheckConnection raises it for
        /// an already open port instead of probing a modem line itself.
        /// </summary>
        private CheckConnectionEventHandler checkConnectionHandler;
        /// <summary>
        /// Transport for every command. The constructors choose it, and OpenDriver may rename and
        /// reconfigure it, and even switch to another port name, when a config is present.
        /// </summary>
        private ITaxISPort chduPort;
        /// <summary>
        /// Null unless the constructor saw a serial/hardware port or a config file name; OpenDriver
        /// and the backup-directory logic only consult it when non-null.
        /// </summary>
        private ConfigFileChdu config;
        /// <summary>
        /// Null until Initialize creates it, so members that dereference GetChduState()
        /// (IsRegistered, GetStatus, the searches) need Initialize first.
        /// </summary>
        private ChduStateRecord state;
        /// <summary>
        /// Full path of the restore file. The constructors build it from the backup directory and a
        /// default name, and Initialize swaps that default name for one that includes the serial
        /// number.
        /// </summary>
        private string restoreFile;
        private string backupDirectory;
        private bool createBackupFiles;
        /// <summary>
        /// None disables CreateBackup, DeleteBackup, CheckAutoInvalidStamp and the replay step in
        /// RestoreFromBackup; Always also makes ValidateCHDU try a replay when the last block is
        /// already a stamp.
        /// </summary>
        private EAllowRepairChdu restoreMode;
        /// <summary>
        /// Set by Initialize and cleared by StopDevice; CheckConnection reconnects automatically
        /// only while this is true.
        /// </summary>
        private bool deviceStarted;
        /// <summary>
        /// Normal and print read timeouts taken from config in OpenDriver. Both stay 0 without a
        /// config, and Execute swaps the port timeout between them only when they differ.
        /// </summary>
        private int nativePortReadTimeout;
        private int nativePortReadTimeoutPrint;
        /// <summary>
        /// Only the internal settings constructor assigns this. CheckAutoConnection refuses writes
        /// on a hardware port while it is empty.
        /// </summary>
        private string connectExecuteCommandLine;
        /// <summary>
        /// Chooses where CheckConnection(true) runs on hardware ports: before every command, only
        /// around buffer discards and writes on the port, or once at the start of WriteMessage.
        /// </summary>
        private EAutoConnectMode autoConnectMode;
        /// <summary>
        /// When true, a loaded stamp whose hash does not verify makes SetChduInfo append an
        /// InvalidStampHash service message, provided CheckAutoConnection allows writing.
        /// </summary>
        private bool writeInvalidHashStamp;
        /// <summary>
        /// Chooses how ReadPortBytes reads from a non-native port: Buffered uses looping bulk
        /// reads, any other value reads one byte at a time.
        /// </summary>
        private ESerialPortreadMode sPReadMode;
        /// <summary>
        /// When true, ExecuteCommand serializes commands on this instance's monitor; when false,
        /// concurrent callers can interleave their writes and reads on the port.
        /// </summary>
        private bool checkExecutingCommand;
        /// <summary>
        /// Lets an out-of-range reply to the block-data command come back as an empty block instead
        /// of raising error 4006.
        /// </summary>
        private bool outOfRangeIsEmpty;
        /// <summary>
        /// Selects which modem status line CheckConnection reads as a liveness probe for an open
        /// port; None turns the probe off.
        /// </summary>
        private ECheckConnectionMode checkConnectionMode;
        private int reconnectConnectionCommandSleep;
        /// <summary>
        /// Nullable so that "not determined" differs from false; the public property reports null
        /// as false.
        /// </summary>
        private bool? existsTaxisMessages;
        /// <summary>
        /// Serial number read during Initialize. CheckSerial and the '#' message identifiers
        /// compare against this cached value, and the backup file ports are seeded from it.
        /// </summary>
        private string chduIdentif;
        /// <summary>
        /// Lock state. Initialize sets LockFS when the last stamped message is a LockChdu service
        /// message, WriteServiceMessage toggles it, and repair messages clear it.
        /// </summary>
        private ELockType lockMode;
        /// <summary>
        /// Payload bytes per device block; WriteBytes splits every message part into chunks of this
        /// size.
        /// </summary>
        private int blockSize;
        /// <summary>
        /// Used-block count at which GetStatus adds a FullChdu warning.
        /// </summary>
        private int blockWarning;
        /// <summary>
        /// When true, the start, identification and authentication lookups and single-type
        /// ReadLastMessage use FindLastBlockQuick, which can follow stamp references instead of
        /// walking every message.
        /// </summary>
        private bool enableQuickFind;
        /// <summary>
        /// Chains through the config-file constructor with an empty name. Because that constructor
        /// creates a TaxISSerialPort, a ConfigFileChdu is still built.
        /// </summary>
        public ChduDriver()
            :
                this(string.Empty)
        { }

        /// <summary>
        /// Uses a default TaxISSerialPort; the port type alone is enough for the next constructor
        /// to load a ConfigFileChdu, even when configFile is empty.
        /// </summary>
        public ChduDriver(string configFile)
            :
                this(new TaxISSerialPort(), configFile)
        { }

        /// <summary>
        /// Builds a serial port with the given name and no config file name; configuration is still
        /// read because the port is a TaxISSerialPort.
        /// </summary>
        public ChduDriver(string portName, string virtualPath)
            :
                this(new TaxISSerialPort(portName), string.Empty)
        { }

        /// <summary>
        /// These initializers apply to every constructor, but only the settings constructor
        /// overwrites them; an empty command means OpenPort runs nothing before opening.
        /// </summary>
        private string reconnectConnectionCommand = string.Empty;
        /// <summary>
        /// Milliseconds OpenPort waits for the reconnect command to exit.
        /// </summary>
        private int reconnectConnectionCommandTimeout = 1000;
        /// <summary>
        /// When true, every automatic reconnect in CheckConnection re-reads the device serial
        /// number and rejects a different device.
        /// </summary>
        private bool checkSerialNumber = true;

        /// <summary>
        /// Port-based constructor: it sets defaults first (500-byte blocks, warning at 30,000,000
        /// used blocks, backups off, restore off, backup folder = assembly folder), then lets
        /// config values override them. Settings not read here, such as connection checks and
        /// auto-connect, keep their default values.
        /// </summary>
        public ChduDriver(ITaxISPort port, string configFile)
        {
            chduPort = port;
            SetBlockSize(500);
            SetBlockWarning(30000000);
            backupDirectory = System.IO.Path.GetDirectoryName(GetType().Assembly.Location);
            createBackupFiles = false;
            restoreMode = EAllowRepairChdu.None;

            // Config is read for any TaxISSerialPort, or for any port when a config file name is
            // given; file ports passed with an empty name, as the backup and export drivers do,
            // get no config and keep restoreMode None.
            if (port is TaxISSerialPort || !string.IsNullOrEmpty(configFile))

            {
                config = new ConfigFileChdu(configFile, null);

                // Each config getter receives the current default and is expected to return it
                // when the setting is absent.
                createBackupFiles = config.GetAllowBackup(createBackupFiles);
                restoreMode = config.GetAllowRestore(restoreMode);
                backupDirectory = config.GetBackupDirectory(backupDirectory);
                sPReadMode = config.GetQuickReadChdu(sPReadMode);
                writeInvalidHashStamp = config.GetWriteInvalidHashStamp(writeInvalidHashStamp);
            }
            if (!string.IsNullOrEmpty(backupDirectory))
            {
                // The restore file sits in the backup folder under a default name; Initialize
                // later replaces that name with one derived from the serial number.
                restoreFile = System.IO.Path.Combine(backupDirectory, ResourceDecoder.Lookup(1840681803));
            }
        }


        /// <summary>
        /// Public settings constructor; it passes an empty virtual path, so
        /// connectExecuteCommandLine stays empty.
        /// </summary>
        public ChduDriver(ChduDriverSettings prms)
            :
                this(prms, string.Empty)
        {
        }

        /// <summary>
        /// Resolves the port in this order: a "file@number" name that points to an existing file,
        /// an explicit port object from the settings, a port name taken from the config file, a
        /// native serial port marked by a name prefix, and finally a plain serial port. Settings
        /// values are then copied over whatever config supplied.
        /// </summary>
        internal ChduDriver(ChduDriverSettings prms, string virtualPath)
        {
            connectExecuteCommandLine = virtualPath;
            SetBlockSize(prms.BlockSize);
            SetBlockWarning(prms.BlockWarning);
            autoConnectMode = prms.AutoConnect;
            outOfRangeIsEmpty = prms.OutOfRangeIsEmpty;
            checkSerialNumber = prms.CheckSerialNumber;

            if (!string.IsNullOrEmpty(prms.PortName))
            {
                // A name of the form "path@number" becomes a TaxISFilePort seeded with the number,
                // but only if the path part exists as a file; for example "image.bin@42" gives
                // TaxISFilePort(42) named "image.bin". A non-numeric part after '@' makes
                // Convert.ToInt64 throw.
                Int32 charIndex = prms.PortName.IndexOf('@');
                if (charIndex > -1)
                {
                    string[] port = prms.PortName.Split('@');
                    if (File.Exists(port[0]))
                    {
                        prms.SetPort(new TaxISFilePort(Convert.ToInt64(port[1]))
                        {
                            PortName = port[0]
                        });
                        prms.PortName = port[0];
                    }
                }
            }

            // Reached only when no port object was supplied or created above; an empty port name
            // is then filled from the config file.
            ConfigFileChdu configFile = null;
            if (prms.GetPort() == null)
            {
                if (string.IsNullOrEmpty(prms.PortName))
                {
                    configFile = new ConfigFileChdu(prms.ConfigFile, prms);
                    string port = configFile.GetOnlyPortName();
                    if (!string.IsNullOrEmpty(port))
                    {
                        prms.PortName = port;
                    }
                }
                // A name starting with the looked-up prefix selects TaxISSerialNativePort, and
                // Substring(1) drops exactly the first character before opening.
                if (!string.IsNullOrEmpty(prms.PortName) && prms.PortName.StartsWith(ResourceDecoder.Lookup(1840681812)))
                {
                    prms.PortName = prms.PortName.Substring(1);
                    chduPort = new TaxISSerialNativePort(prms.PortName);
                }
                else
                {
                    chduPort = new TaxISSerialPort(prms.PortName);
                }
            }
            else
            {
                chduPort = prms.GetPort();
            }

            // Config is read only for hardware ports or an explicit config file; otherwise config
            // stays null and OpenDriver keeps the port's own settings.
            if (chduPort.IsHardwarePort || !string.IsNullOrEmpty(prms.ConfigFile))
            {
                config = new ConfigFileChdu(prms.ConfigFile, prms);
            }

            // An explicit backup path wins. Otherwise a folder is chosen only when backups or a
            // restore file are requested: the config's backup directory, which defaults to the
            // assembly folder, or, without a config, Assembly.Location itself.
            if (!string.IsNullOrEmpty(prms.BackupPath))
            {
                backupDirectory = prms.BackupPath;
            }
            else if (prms.CreateBackupFiles || prms.CreateRestoreFile)
            {
                if (config != null)
                {
                    backupDirectory = config.GetBackupDirectory(System.IO.Path.GetDirectoryName(GetType().Assembly.Location));
                }
                else
                {
                    backupDirectory = GetType().Assembly.Location;
                }
            }

            // If no folder was chosen, restoreFile stays null, and IsValidMessage, RestoreBackup
            // and CheckAutoInvalidStamp treat the restore file as absent.
            if (!string.IsNullOrEmpty(backupDirectory))
            {
                restoreFile = System.IO.Path.Combine(backupDirectory, ResourceDecoder.Lookup(1840681803));
            }

            // These are assigned after the config was read, so in this constructor the settings
            // values replace any backup, restore, read-mode or hash-stamp setting from the config.
            createBackupFiles = prms.CreateBackupFiles;
            restoreMode = prms.RestoreFileMode;

            sPReadMode = prms.PortReadMode;
            writeInvalidHashStamp = prms.WriteInvalidHashStamp;

            checkExecutingCommand = prms.CheckExecutingCommand;

            checkConnectionMode = prms.CheckConnectionMode;

            reconnectConnectionCommand = prms.ReconnectConnectionCommand;
            reconnectConnectionCommandTimeout = prms.ReconnectConnectionCommandTimeout;
            reconnectConnectionCommandSleep = prms.ReconnectConnectionCommandSleep;
        }

        /// <summary>
        /// The Synchronized accessors lock on this instance, the same monitor ExecuteLocked takes,
        /// so subscribing waits while a locked command runs.
        /// </summary>
        public event CheckPrinterStatusEventHandler CheckPrinterStatus
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                checkPrinterStatusHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                checkPrinterStatusHandler -= value;
            }
        }


        /// <summary>
        /// If a handler is attached, CheckConnection calls it for an open port instead of reading
        /// modem lines, and the handler alone decides how to detect and handle a lost connection.
        /// </summary>
        public event CheckConnectionEventHandler CheckConnectionPort
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                checkConnectionHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                checkConnectionHandler -= value;
            }
        }

        /// <summary>
        /// Exposes the transport the constructors chose; hardware-only steps elsewhere test
        /// Port.IsHardwarePort.
        /// </summary>
        public ITaxISPort Port
        {
            get
            {
                return chduPort;
            }
        }

        #region properties

        /// <summary>
        /// Returns the serial number cached by Initialize, not a fresh device read; GetSerialNumber
        /// performs the live read.
        /// </summary>
        internal string CachedSerialNumber()
        {
            return chduIdentif;
        }

        private void SetChduIdentif(string value)
        {
            chduIdentif = value;
        }

        public ELockType IsLockCHDU
        {
            get { return lockMode; }
        }

        private void SetIsLockCHDU(ELockType value)
        {
            lockMode = value;
        }

        /// <summary>
        /// Any lock type other than Unlock counts as locked.
        /// </summary>
        public bool IsLockChdu()
        {
            return IsLockCHDU != ELockType.Unlock;
        }

        /// <summary>
        /// Reports the port's IsOpen flag, which CheckConnection and ClosePort use, while
        /// IsOpenPort reports the separate IsOpenPort flag; OpenPort, OpenDriver and StopDevice
        /// test the latter.
        /// </summary>
        public bool IsConnected
        {
            get
            {
                return chduPort.IsOpen;
            }
        }

        public bool IsOpenPort
        {
            get { return chduPort.IsOpenPort; }
        }

        /// <summary>
        /// Empty string when there is no port object.
        /// </summary>
        public string ConnectionPortName
        {
            get { return Port != null ? Port.PortName : string.Empty; }
        }

        /// <summary>
        /// Registered means a valid StartCHDU block was found while loading state; this needs the
        /// state record that Initialize creates.
        /// </summary>
        public bool IsRegistered
        {
            get { return GetChduState().StartCHDU != -1; }
        }

        /// <summary>
        /// Walks from the last used block down to, but excluding, StartCHDU, reading one block
        /// index per step, and reports true at the first index whose type ExtensionMessageType
        /// counts as used. Example: StartCHDU 10 and 15 used blocks check blocks 14 down to 11.
        /// Without state, minId is 0, so block 0 is never checked.
        /// </summary>
        public bool IsUsed()
        {
            Int64 minId = 0;
            if (GetChduState() != null)
            {
                minId = GetChduState().StartCHDU;
            }
            for (Int64 globalUsedBlockCount = GetUsedBlockCount() - 1; globalUsedBlockCount > minId; globalUsedBlockCount--)
            {
                ChduBlockIndex blockIndex = ReadBlockIndex(globalUsedBlockCount);
                if (blockIndex != null && ExtensionMessageType.IsUsedChduMessage(blockIndex.MessageType))
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Getter treats an unknown (null) value as false; Initialize and SetChduInfo set it to
        /// true when they meet a TAXIS message type.
        /// </summary>
        public bool ExistsTaxisMessages
        {
            get
            {
                return existsTaxisMessages != null && existsTaxisMessages.Value;
            }
            set
            {
                existsTaxisMessages = value;
            }
        }

        public int BlockSize
        {
            get { return blockSize; }
        }

        /// <summary>
        /// Only the constructors and OpenDriver change the block size, so the size of message
        /// chunks is fixed once the port is opened.
        /// </summary>
        private void SetBlockSize(int value)
        {
            blockSize = value;
        }

        public int BlockWarning
        {
            get { return blockWarning; }
        }

        private void SetBlockWarning(int value)
        {
            blockWarning = value;
        }

        /// <summary>
        /// Affects only non-native ports; TaxISSerialNativePort always uses single bulk reads in
        /// ReadPortBytes.
        /// </summary>
        public ESerialPortreadMode ReadSerialPortMode
        {
            get { return sPReadMode; }
            set { sPReadMode = value; }
        }

        /// <summary>
        /// Switches the start, identification and authentication lookups, and single-type
        /// ReadLastMessage, to FindLastBlockQuick.
        /// </summary>
        public bool EnableQuickFind
        {
            get { return enableQuickFind; }
            set { enableQuickFind = value; }
        }

        /// <summary>
        /// Enables the lock in ExecuteCommand; leaving it off is only safe when a single thread
        /// uses the driver.
        /// </summary>
        public bool CheckExecutingCommand
        {
            get { return checkExecutingCommand; }
            set { checkExecutingCommand = value; }
        }

        /// <summary>
        /// Consulted only when the device answers the block-data command with the out-of-range
        /// code.
        /// </summary>
        public bool OutOfRangeIsEmpty
        {
            get { return outOfRangeIsEmpty; }
            set { outOfRangeIsEmpty = value; }
        }

        /// <summary>
        /// Null before Initialize; Initialize replaces it with a fresh record on every start.
        /// </summary>
        internal ChduStateRecord GetChduState()
        {
            return state;
        }

        private void SetChduState(ChduStateRecord value)
        {
            state = value;
        }

        #endregion

        #region open&close driver

        /// <summary>
        /// Reopens the port for automatic reconnects. It closes a port that still looks open,
        /// optionally runs an external reconnect command, then opens the port. A failing or missing
        /// reconnect command is swallowed so the open is still attempted.
        /// </summary>
        private void OpenPort()
        {
            if (IsOpenPort)
            {
                ClosePort();
            }

            try
            {
                if (!string.IsNullOrEmpty(reconnectConnectionCommand))
                {
                    // The command line is split on single spaces: the first token is the program
                    // and the rest are rejoined as arguments. For example "tool -a b" runs "tool"
                    // with "-a" and "b". Consecutive spaces produce empty tokens.
                    var parts = reconnectConnectionCommand.Split(' ');
                    ProcessStartInfo start = new ProcessStartInfo();
                    start.FileName = parts[0];
                    start.Arguments = string.Join(ResourceDecoder.Lookup(1840681836),
                        parts, 1, parts.Length - 1);
                    // Redirection requires UseShellExecute false; standard output is read to the
                    // end before waiting, so the child cannot block on a full output pipe.
                    start.UseShellExecute = false;
                    start.RedirectStandardOutput = true;
                    start.RedirectStandardError = true;

                    Process process = new Process { StartInfo = start };
                    process.Start();
                    process.StandardOutput.ReadToEnd();
                    // WaitForExit with a timeout returns after that many milliseconds even if the
                    // process is still running; the process is not stopped here.
                    process.WaitForExit(reconnectConnectionCommandTimeout);
                    // The optional sleep gives the device time to settle after the reconnect
                    // command before the port is opened.
                    if (this.reconnectConnectionCommandSleep > 0)
                    {
                        System.Threading.Thread.Sleep(this.reconnectConnectionCommandSleep);
                    }
                }
            }
            catch (Exception)
            {
            }

            // A TaxisDrvException from Open passes through; any other exception becomes error
            // 4000, whose formatted text includes the port name and the original message.
            try
            {
                chduPort.Open();
            }
            catch (TaxisDrvException ex)
            {
                throw ex;
            }
            catch (System.Exception ex)
            {
                throw new TaxisDrvException(4000, string.Format(ResourceDecoder.Lookup(1840681828),
                    chduPort.PortName, ex.Message));
            }
        }

        /// <summary>
        /// Full port setup done by Initialize and ResetDevice. It pushes config settings onto the
        /// port, opens it, probes other configured port names when the device does not answer, and
        /// then sends printer baud and check-ready settings to the device. Unexpected errors become
        /// error 4000.
        /// </summary>
        private void OpenDriver()
        {
            if (IsOpenPort)
            {
                ClosePort();
            }

            try
            {
                string portName = chduPort.PortName;
                string portNames = chduPort.PortName;

                if (config != null)
                {
                    // The single port name and the comma-separated list come from config; an empty
                    // name falls back to a default looked-up name.
                    portName = config.GetPortName();
                    portNames = config.GetPortNames();
                    if (string.IsNullOrEmpty(portName))
                    {
                        portName = ResourceDecoder.Lookup(1840681945);
                    }
                    chduPort.PortName = portName;
                    chduPort.BaudRate = config.GetBaudRate();
                    chduPort.StopBits = config.GetStopBits();
                    chduPort.Parity = config.GetParity();
                    chduPort.DataBits = config.GetDataBits();
                    chduPort.ReadTimeout = config.GetReadTimeout();
                    // Both timeouts are kept so that Execute can switch between the print timeout
                    // and the normal one per command.
                    nativePortReadTimeout = config.GetReadTimeout();
                    nativePortReadTimeoutPrint = config.GetReadTimeoutPrint();
                    chduPort.WriteTimeout = config.GetWriteTimeout();

                    // Block size and warning threshold from config override the constructor
                    // values, with the current values as defaults.
                    SetBlockSize(config.GetBlockSize(BlockSize));
                    SetBlockWarning(config.GetBlockWarning(BlockWarning));
                }

                chduPort.Open();
                // The fallback runs only when the list differs from the single name and the status
                // command fails. Example: "COM1" with list "COM1,COM3" opens COM1, then tries
                // COM3. If no candidate answers, the last one tried stays open and no error is
                // raised here.
                if (portName != portNames && !IsDeviceReady())
                {
                    string[] names = portNames.Split(',');
                    foreach (string name in names)
                    {
                        if (name != portName)
                        {
                            chduPort.Close();
                            chduPort.PortName = name;
                            chduPort.Open();
                            if (IsDeviceReady())
                            {
                                break;
                            }
                        }
                    }
                }
                // A config value of -1 means "leave unchanged"; any other check-ready value is
                // sent as true unless it is 0.
                if (config != null)
                {
                    if (config.GetPrinterBaudRate() != -1)
                    {
                        SetPrinterBaudRate(config.GetPrinterBaudRate());
                    }
                    if (config.GetPrinterCheckReady() != -1)
                    {
                        SetPrinterCheckReady(config.GetPrinterCheckReady() != 0);
                    }
                }
            }
            catch (TaxisDrvException ex)
            {
                throw ex;
            }
            catch (System.Exception ex)
            {
                throw new TaxisDrvException(4000, string.Format(ResourceDecoder.Lookup(1840681961),
                    chduPort.PortName, ex.Message));
            }
        }

        /// <summary>
        /// Closes only when the port reports IsOpen, so calling it on a closed port does nothing.
        /// </summary>
        public void ClosePort()
        {
            if (IsConnected)
            {
                chduPort.Close();
            }
        }

        /// <summary>
        /// The license is checked only for hardware ports; file-port drivers used for backups and
        /// exports pass false themselves.
        /// </summary>
        public void StartDevice()
        {
            Initialize(Port != null && Port.IsHardwarePort);
        }

        /// <summary>
        /// Builds the in-memory state from the device. It sets deviceStarted and a fresh record
        /// before OpenDriver, because commands sent while probing ports can reach CheckConnection,
        /// which reads both. It then caches the serial number, renames the restore file, and loads
        /// state from the last block. If the last block is not a stamp, state comes from the
        /// nearest earlier stamp and the interrupted write is handled by RestoreFromBackup.
        /// </summary>
        internal void Initialize(bool checkLicense)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840681034));
            deviceStarted = true;
            SetChduState(new ChduStateRecord());
            OpenDriver();
            try
            {
                // The serial number must be cached first: the restore file name,
                // GetSerialNumberAsLong and CheckSerial all depend on it.
                SetChduIdentif(GetSerialNumber());
                string fileName;
                if (!string.IsNullOrEmpty(restoreFile))
                {
                    fileName = System.IO.Path.GetFileName(restoreFile);
                    // Only the default restore name is replaced, with a name formatted from the
                    // serial number in the same folder, so a custom restore path from settings is
                    // left alone.
                    if (fileName == ResourceDecoder.Lookup(1840681803))
                    {
                        fileName = string.Format(ResourceDecoder.Lookup(1840681041), CachedSerialNumber());
                        restoreFile = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(restoreFile), fileName);
                    }
                }

                // On an empty device this is -1, nothing else is read, and the state keeps its
                // fresh defaults.
                long lastBlockIndex = GetUsedBlockCount() - 1;
                GetChduState().LastTaxisBlock = lastBlockIndex;
                if (lastBlockIndex >= 0)
                {
                    ChduMessage lastMessage = null;
                    ChduBlockIndex lastIndex = ReadBlockIndex(lastBlockIndex);
                    //Ak posledny blok je TAXIS sprava
                    if (ExtensionMessageType.IsTaxisMessage(lastIndex.MessageType))
                    {
                        existsTaxisMessages = true;
                    }

                    // A last block without the stamp flag means the last message was not
                    // completed; state comes from the nearest earlier stamp, and RestoreFromBackup
                    // then replays the restore file or, for hardware ports, records a failed
                    // block.
                    if (!lastIndex.IsStampMessage)
                    {
                        // The search starts one block below the last block and goes downwards,
                        // skipping stamps that fail to parse.
                        MessageStamp messageStamp = ReadLastMessageStamp(lastBlockIndex - 1);
                        if (messageStamp != null)
                        {
                            SetChduInfo(messageStamp, checkLicense);
                        }

                        RestoreFromBackup(lastIndex, Port != null && Port.IsHardwarePort);
                    }
                    else
                    {
                        //nacitanie poslednej spravy
                        lastMessage = ReadMessage(lastBlockIndex);
                        // A completed LockChdu service message as the last message leaves the
                        // device locked after a restart, so CheckLock will reject further writes.
                        if (lastMessage.StartBlockIndex.MessageType == EMessageType.ServiceMessage)
                        {
                            ServiceMessage message = BConvert.GetObject(lastMessage.RequestData,
                                typeof(ServiceMessage)) as ServiceMessage;
                            if (message != null && message.GetSMType() == EServiceMessage.LockChdu)
                            {
                                SetIsLockCHDU(ELockType.LockFS);
                            }
                        }

                        // The stamp of the last complete message is the source of truth for
                        // totals, receipt counters and the ids of key blocks.
                        SetChduInfo(lastMessage.Stamp, checkLicense);
                    }

                }

                // The license date is taken from the first stamp at or after the last financial
                // statement block, because ReadMessageStamp(long) scans forward from the given
                // block.
                if (GetChduState().LastFinancialStatement != -1)
                {
                    MessageStamp messageStamp = ReadMessageStamp(GetChduState().LastFinancialStatement);
                    if (messageStamp != null)
                    {
                        GetChduState().LicenseDate = messageStamp.Date;
                    }
                }

            }
            catch (System.Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Loads state from a stored stamp. Start, authentication and identification ids are not
        /// trusted blindly: each is checked against the device and searched for again if it does
        /// not point to a start block of the right type. Other fields are copied as stored. The
        /// license is validated only when a license id exists and checkLicense is true.
        /// </summary>
        private void SetChduInfo(MessageStamp info, bool checkLicense)
        {
            if (info != null)
            {
                // Also fills registration key, DIC and external serial number in the state when
                // the start block is found; if it is not found, the state's start id is left as it
                // was.
                CHDUValidation(GetChduState(), info.StartChduID);
                GetChduState().AutentificationID = CheckAuthenticationID(info.AutentificationID);
                GetChduState().IdentificationID = CheckIdentificationID(info.IdentificationID);
                GetChduState().LogoID = info.Logo;
                GetChduState().LastFailBlock = info.LastFailBlock;
                GetChduState().FailCount = info.FailCounts;
                GetChduState().OldestFailDocument = info.OldestFailBlock;
                GetChduState().LastWriteDate = info.Date;
                GetChduState().LastReceiptNumber = info.LastReceiptNumber;
                GetChduState().LastReceiptDate = info.LastReceiptDate;
                GetChduState().Total_P1 = info.Total_P1;
                GetChduState().Total_P2 = info.Total_P2;
                GetChduState().Total_P3 = info.Total_P3;
                GetChduState().Total_P4 = info.Total_P4;
                GetChduState().Total_P5 = info.Total_P5;
                GetChduState().LastFinancialStatement = info.LastFinancialStatement;
                GetChduState().LastTurnsFinancialStatement = info.LastTurnsFinancialStatement;
                GetChduState().Verzia = info.Verzia;
                // The stamp stores this flag as an integer and only 1 counts as set, whereas
                // SetChduInfo(stamp, type) treats any non-zero value as set.
                GetChduState().Vynimka48 = info.Vynimka48 == 1;
                GetChduState().License = info.License;

                if (GetChduState().LicenseID != -1)
                {
                    if (checkLicense)
                    {
                        CHDULicenseValidate(GetChduState(), null);
                    }
                }

                // Appending the service message needs CheckAutoConnection(false) to allow writing,
                // so on a hardware port without a connect command line an invalid hash is ignored.
                if (writeInvalidHashStamp && !info.CheckHash() && CheckAutoConnection(false))
                {
                    WriteServiceMessage(new ServiceMessage(EServiceMessage.InvalidStampHash, 0,
                        ResourceDecoder.Lookup(1840681078)));
                }
            }
        }

        /// <summary>
        /// Clears deviceStarted first so nothing reconnects during shutdown; for hardware ports the
        /// device is validated (and a pending restore file replayed) before the port is closed.
        /// </summary>
        public void StopDevice()
        {
            deviceStarted = false;
            if (IsOpenPort && IsConnected)
            {
                if (Port != null && Port.IsHardwarePort)
                {
                    ValidateCHDU(false);
                }

                chduPort.Close();
            }
        }

        /// <summary>
        /// An open port is reconfigured through OpenDriver without rebuilding state; otherwise
        /// StartDevice reinitializes everything, including the state record.
        /// </summary>
        public void ResetDevice()
        {
            if (IsOpenPort && IsConnected)
            {
                chduPort.Close();
                OpenDriver();
            }
            else
            {
                StartDevice();
            }
        }

        #endregion

        /// <summary>
        /// Ensures a usable connection before work. A closed port is reopened only when autoConnect
        /// is set and the device was started; after reopening, the serial number must match the
        /// cached one, or the port is closed and the error rethrown. If the port is still closed,
        /// error 4001 is stored in the state and thrown with it. An open port is probed only when a
        /// check mode is configured.
        /// </summary>
        public void CheckConnection(bool autoConnect)
        {
            bool connected = IsConnected;
            if (!connected)
            {
                if (autoConnect && deviceStarted)
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840681129) + Port.PortName);
                    OpenPort();
                    if (IsConnected)
                    {
                        try
                        {
                            // Checking the serial number after each reconnect stops a different
                            // device on the same port from being written with this device's cached
                            // state.
                            if (checkSerialNumber)
                            {
                                CheckSerial();
                            }
                        }
                        catch (System.Exception ex)
                        {
                            ClosePort();
                            throw ex;
                        }
                    }
                }
                if (!IsConnected)
                {
                    // The error is recorded in the state record, so this path needs Initialize to
                    // have run.
                    GetChduState().UpdateLastError(4001, 0, ResourceDecoder.Lookup(1840681136));
                    throw new TaxisDrvException(GetChduState());
                }
            }
            else if (autoConnect && deviceStarted && checkConnectionMode != ECheckConnectionMode.None)
            {
                // With a handler attached, detecting and recovering from a lost connection is left
                // entirely to it.
                if (checkConnectionHandler != null)
                {
                    checkConnectionHandler(this, new CheckConnectionEventArgs(Port));
                }
                else
                {
                    try
                    {
                        bool holding;
                        // Only whether reading the chosen modem line throws affects what follows;
                        // any exception is taken as a lost port and triggers the same reconnect
                        // and serial check as the closed-port path.
                        switch (checkConnectionMode)
                        {
                            case ECheckConnectionMode.CD:
                                holding = Port.CDHolding;
                                break;
                            case ECheckConnectionMode.CTS:
                                holding = Port.CtsHolding;
                                break;
                            case ECheckConnectionMode.DSR:
                                holding = Port.DsrHolding;
                                break;
                        }
                    }
                    catch (System.Exception)
                    {
                        TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840681172) + Port.PortName);
                        OpenPort();
                        if (IsConnected)
                        {
                            try
                            {
                                if (checkSerialNumber)
                                {
                                    CheckSerial();
                                }
                            }
                            catch (System.Exception ex)
                            {
                                ClosePort();
                                throw ex;
                            }
                        }
                        if (!IsConnected)
                        {
                            GetChduState().UpdateLastError(4001, 0, ResourceDecoder.Lookup(1840681136));
                            throw new TaxisDrvException(GetChduState());
                        }
                    }
                }
            }
        }

        /// <summary>
        /// V pripade chyby vyhodi vynimku
        /// </summary>
        /// <param name="createDate">Datum a cas vytvoria FS</param>
        public CHDUState GetStatus(CHDUCheckOptions checkOptions, DateTime createDate, bool autoConnect,
            bool checkPrinterReady, string printer)
        {
            // Checks run in a fixed order and the first failure throws: connection, registration
            // (4024), authentication (4026), identification (4025), lock, serial, device
            // validation (4010), an optional writable restore folder, an optional clock check
            // (3000) and license expiry (4029). Warnings are collected in ret, and the totals and
            // receipt counters come from the cached state.
            CHDUState ret = new CHDUState();

            CheckConnection(autoConnect);
            ret.Version = GetVersion();
            // The serial number returned is the cached one; CheckSerial below confirms that the
            // device still reports it.
            ret.SerialNumber = CachedSerialNumber();
            ret.OldestUnsendDate = GetChduState().OldestFailDocument;

            // A value of -1 in these ids means the loading code found no such block.
            if (GetChduState().StartCHDU == -1)
            {
                GetChduState().UpdateLastError(4024, 0, ResourceDecoder.Lookup(1840681202));
                throw new TaxisDrvException(GetChduState());
            }
            if (GetChduState().AutentificationID == -1)
            {
                GetChduState().UpdateLastError(4026, 0, ResourceDecoder.Lookup(1840681263));
                throw new TaxisDrvException(GetChduState());
            }
            if (GetChduState().IdentificationID == -1)
            {
                GetChduState().UpdateLastError(4025, 0, ResourceDecoder.Lookup(1840681324));
                throw new TaxisDrvException(GetChduState());
            }

            CheckLock();
            CheckSerial();

            // ValidateCHDU may replay a pending restore file or write a failure service message
            // before reporting; false is returned only when restore is off and no repair was
            // attempted.
            if (!ValidateCHDU(false))
            {
                GetChduState().UpdateLastError(4010, 0, ResourceDecoder.Lookup(1840681387));
                throw new TaxisDrvException(GetChduState());
            }

            if ((checkOptions & CHDUCheckOptions.AutoInvalidStamp) > 0)
            {
                CheckAutoInvalidStamp();
            }

            // Fails when the local clock is behind the last stored write; for example, a last
            // write at 10:00 and a clock showing 09:59 raise 3000.
            if ((checkOptions & CHDUCheckOptions.OperationTime) > 0 && DateTime.Now < GetChduState().LastWriteDate)
            {
                throw new TaxisDrvException(3000, string.Format(ResourceDecoder.Lookup(1840681462), DateTime.Now, GetChduState().LastWriteDate));
            }
            // A license date earlier than today throws, but DateTime.MinValue, meaning no date
            // recorded, is skipped.
            if (GetChduState().LicenseDate.Date < DateTime.Today && GetChduState().LicenseDate != DateTime.MinValue)
            {
                throw new TaxisDrvException(4029, string.Format(ResourceDecoder.Lookup(1840682713), GetChduState().LicenseDate));
            }
            // The warning is skipped only when the license date is DateTime.MaxValue and a license
            // id exists; any finite date, or no license id, gives a LicenseExpired warning.
            if (GetChduState().LicenseDate != DateTime.MaxValue || GetChduState().LicenseID == -1)
            {
                ret.AddWarning(TaxisDrvWarningCode.LicenseExpired,
                string.Format(ResourceDecoder.Lookup(1840682778), GetChduState().LicenseDate));
            }

            // Warns when the document date is more than 96 hours after the last stored write; for
            // example, a last write Monday 08:00 and createDate Friday 08:01 is 96 hours and 1
            // minute later.
            if (createDate > GetChduState().LastWriteDate.AddHours(96))
            {
                ret.AddWarning(TaxisDrvWarningCode.BigDifferenceDates,
                    ResourceDecoder.Lookup(1840682849));
            }
            //warning
            long count = GetUsedBlockCount();
            // The used-block count is read again from the device, not taken from LastTaxisBlock.
            if (count >= BlockWarning)
            {
                ret.AddWarning(TaxisDrvWarningCode.FullChdu,
                    string.Format(ResourceDecoder.Lookup(1840681984), count));
            }
            // printer
            CheckPrinterStatusEventArgs printerStatus = IsPrinterReady(printer);
            // With checkPrinterReady the printer must be ready (4028); otherwise an unready
            // printer only adds a warning carrying the status message.
            if (!printerStatus.IsReady)
            {
                if (checkPrinterReady)
                {
                    throw new TaxisDrvException(4028, ResourceDecoder.Lookup(1840682127) + printerStatus.Message);
                }
                ret.AddWarning(TaxisDrvWarningCode.NotConnectPrinter,
                    ResourceDecoder.Lookup(1840682190) + printerStatus.Message);
            }

            ret.LastWriteDate = GetChduState().LastWriteDate;
            ret.LastReceiptDate = GetChduState().LastReceiptDate;
            ret.LastReceiptNumber = GetChduState().LastReceiptNumber;
            ret.Total = GetChduState().Total_P1;
            ret.Total_P2 = GetChduState().Total_P2;
            ret.Total_P3 = GetChduState().Total_P3;
            ret.Total_P4 = GetChduState().Total_P4;
            ret.Total_P5 = GetChduState().Total_P5;
            ret.Vynimka48 = GetChduState().Vynimka48;

            // Receipt numbering continues within the calendar month of the last receipt and
            // restarts at 1 otherwise. Example: last receipt 17 on the 2nd of a month gives 18 for
            // a createDate later that month, and 1 for a createDate in the next month.
            if (ret.LastReceiptDate.Year == createDate.Year && ret.LastReceiptDate.Month == createDate.Month)
            {
                ret.NextReceiptNumber = GetChduState().LastReceiptNumber + 1;
            }
            else
            {
                ret.NextReceiptNumber = 1;
            }

            ret.FailCounts = GetChduState().FailCount;
            ret.LastFailBlock = GetChduState().LastFailBlock;

            // Stores error code 0 together with the collected warnings as the state's last error,
            // so a successful call still reports its warnings there.
            GetChduState().UpdateLastError(0, ret.WarningCode, ret.WarningMessage);
            return ret;
        }

        /// <summary>
        /// Tests only the warning flags passed in. It compares against the current time rather than
        /// a document date, and the printer test always asks the device, never the
        /// CheckPrinterStatus handler.
        /// </summary>
        internal ChduInitResult CollectWarnings(TaxisDrvWarningCode warningCode)
        {
            ChduInitResult ret = new ChduInitResult();

            //Not connect printer
            if ((warningCode & TaxisDrvWarningCode.NotConnectPrinter) == TaxisDrvWarningCode.NotConnectPrinter)
            {
                if (!IsPrinterReady())
                {
                    ret.SetWarning(TaxisDrvWarningCode.NotConnectPrinter, ResourceDecoder.Lookup(1840682255));
                }
            }

            // Big Date
            if ((warningCode & TaxisDrvWarningCode.BigDifferenceDates) == TaxisDrvWarningCode.BigDifferenceDates)
            {
                if (DateTime.Now > GetChduState().LastWriteDate.AddHours(96))
                {
                    ret.SetWarning(TaxisDrvWarningCode.BigDifferenceDates, ResourceDecoder.Lookup(1840682292));
                }
            }

            // License
            if ((warningCode & TaxisDrvWarningCode.LicenseExpired) == TaxisDrvWarningCode.LicenseExpired)
            {
                if (GetChduState().LicenseDate != DateTime.MaxValue || GetChduState().LicenseID == -1)
                {
                    ret.SetWarning(TaxisDrvWarningCode.LicenseExpired,
                    string.Format(ResourceDecoder.Lookup(1840682477), GetChduState().LicenseDate));
                }
            }

            return ret;
        }

        /// <summary>
        /// Returns null before Initialize; otherwise wraps the live state record and the cached
        /// serial number.
        /// </summary>
        public ChduStoredInfo GetChduStoredInfo()
        {
            ChduStateRecord state = this.GetChduState();
            if (state == null)
            {
                return null;
            }
            return new ChduStoredInfo(state, this.CachedSerialNumber());
        }

        /// <summary>
        /// Both lock kinds raise 4013 with different texts; Unlock and any other value pass.
        /// </summary>
        private void CheckLock()
        {
            if (IsLockCHDU == ELockType.LockFS)
            {
                throw new TaxisDrvException(4013, ResourceDecoder.Lookup(1840683574));
            }
            if (IsLockCHDU == ELockType.LockStamp)
            {
                throw new TaxisDrvException(4013, ResourceDecoder.Lookup(1840683612));
            }
        }

        /// <summary>
        /// The device is queried again and compared with the value cached at Initialize; a
        /// different device on the port raises 4012.
        /// </summary>
        private void CheckSerial()
        {
            if (CachedSerialNumber() != GetSerialNumber())
            {
                throw new TaxisDrvException(4012, ResourceDecoder.Lookup(1840683673));
            }
        }

        /// <summary>
        /// The stamp is filled from the current state record, so it carries the running totals and
        /// ids into the next message.
        /// </summary>
        public MessageStamp CreateMessageStamp()
        {
            return new MessageStamp(GetChduState());
        }

        /// <summary>
        /// Copies the running counters and key block ids from state into a stamp and dates it now.
        /// LastFailBlock is not copied: it stays as the caller set it. When it is -1 and
        /// getStoredDataMode is set, the fail count is cleared and the oldest fail date reset to
        /// MinValue.
        /// </summary>
        internal MessageStamp FillStamp(MessageStamp info, bool getStoredDataMode)
        {
            info.LastFinancialStatement = GetChduState().LastFinancialStatement;
            info.LastTurnsFinancialStatement = GetChduState().LastTurnsFinancialStatement;
            info.OldestFailBlock = GetChduState().OldestFailDocument;
            info.LastReceiptNumber = GetChduState().LastReceiptNumber;
            info.LastReceiptDate = GetChduState().LastReceiptDate;

            info.Date = DateTime.Now;
            info.IdentificationID = GetChduState().IdentificationID;
            info.AutentificationID = GetChduState().AutentificationID;
            info.Logo = GetChduState().LogoID;
            info.StartChduID = GetChduState().StartCHDU;
            info.Vynimka48 = GetChduState().Vynimka48 ? 1 : 0;
            info.SetLicense(GetChduState().LicenseDate, GetChduState().LicenseID);

            info.Total_P1 = GetChduState().Total_P1;
            info.Total_P2 = GetChduState().Total_P2;
            info.Total_P3 = GetChduState().Total_P3;
            info.Total_P4 = GetChduState().Total_P4;
            info.Total_P5 = GetChduState().Total_P5;

            if (info.LastFailBlock == -1)
            {
                if (getStoredDataMode)
                {
                    info.FailCounts = 0;
                    info.OldestFailBlock = DateTime.MinValue;
                }
            }
            return info;
        }

        /// <summary>
        /// Like FillStamp, but it also copies the fail counters, resets the Before* ids and
        /// RepairBlock to -1 and the error code to 0, and sets the version from the stamp prefix
        /// plus the crypto version.
        /// </summary>
        internal MessageStamp FillFullStamp(MessageStamp info)
        {
            info.LastFailBlock = GetChduState().LastFailBlock;
            info.BeforeFailBlock = -1;
            info.LastFinancialStatement = GetChduState().LastFinancialStatement;
            info.LastTurnsFinancialStatement = GetChduState().LastTurnsFinancialStatement;
            info.BeforeFinancialStatement = -1;
            info.OldestFailBlock = GetChduState().OldestFailDocument;
            info.LastReceiptNumber = GetChduState().LastReceiptNumber;
            info.LastReceiptDate = GetChduState().LastReceiptDate;

            info.Date = DateTime.Now;
            info.IdentificationID = GetChduState().IdentificationID;
            info.AutentificationID = GetChduState().AutentificationID;
            info.Logo = GetChduState().LogoID;
            info.StartChduID = GetChduState().StartCHDU;
            info.Vynimka48 = GetChduState().Vynimka48 ? 1 : 0;
            info.SetLicense(GetChduState().LicenseDate, GetChduState().LicenseID);
            info.ErrorCode = 0;
            info.RepairBlock = -1;
            info.FailCounts = GetChduState().FailCount;
            info.Total_P1 = GetChduState().Total_P1;
            info.Total_P2 = GetChduState().Total_P2;
            info.Total_P3 = GetChduState().Total_P3;
            info.Total_P4 = GetChduState().Total_P4;
            info.Total_P5 = GetChduState().Total_P5;

            info.Verzia = MessageStamp.GetPrefixVersion() + CryptoHelper.GetVersion();

            return info;
        }

        /// <summary>
        /// Applied after a stamp has been written: it copies the stamp's running values back into
        /// state and applies type-specific effects. A financial statement sets LicenseDate to the
        /// stamp date, RepairFailDocument always unlocks, RepairFailLocation unlocks only when
        /// locked (same result), NastavenieVynimky48 sets the flag from any non-zero value, and
        /// LicenseTaxIS copies the license text.
        /// </summary>
        private void SetChduInfo(MessageStamp messageStamp, EMessageType eMessageType)
        {
            GetChduState().LastWriteDate = messageStamp.Date;
            GetChduState().Total_P1 = messageStamp.Total_P1;
            GetChduState().Total_P2 = messageStamp.Total_P2;
            GetChduState().Total_P3 = messageStamp.Total_P3;
            GetChduState().Total_P4 = messageStamp.Total_P4;
            GetChduState().Total_P5 = messageStamp.Total_P5;
            GetChduState().FailCount = messageStamp.FailCounts;
            GetChduState().LastFailBlock = messageStamp.LastFailBlock;
            GetChduState().OldestFailDocument = messageStamp.OldestFailBlock;
            GetChduState().LastReceiptNumber = messageStamp.LastReceiptNumber;
            GetChduState().LastReceiptDate = messageStamp.LastReceiptDate;
            GetChduState().LastFinancialStatement = messageStamp.LastFinancialStatement;
            GetChduState().LastTurnsFinancialStatement = messageStamp.LastTurnsFinancialStatement;
            GetChduState().Verzia = messageStamp.Verzia;

            if (ExtensionMessageType.IsTaxisMessage(eMessageType))
            {
                existsTaxisMessages = true;
            }
            if (eMessageType == EMessageType.FinancialStatement)
            {
                GetChduState().LicenseDate = messageStamp.Date;
            }
            if (eMessageType == EMessageType.RepairFailDocument)
            {
                SetIsLockCHDU(ELockType.Unlock);
            }
            if (eMessageType == EMessageType.RepairFailLocation && IsLockChdu())
            {
                SetIsLockCHDU(ELockType.Unlock);
            }
            if (eMessageType == EMessageType.NastavenieVynimky48)
            {
                GetChduState().Vynimka48 = messageStamp.Vynimka48 == 0 ? false : true;
            }
            if (eMessageType == EMessageType.LicenseTaxIS)
            {
                GetChduState().License = messageStamp.License;
            }
        }

        /// <summary>
        /// Applied before a stamp is written: it records the block where the current message starts
        /// in the stamp field matching its type, keeps the state's start, identification and
        /// authentication ids in step, and recomputes the hash. Example: a FinancialStatement
        /// message whose first block is 1200 sets LastFinancialStatement to 1200.
        /// </summary>
        private void SetChduInfo(MessageStamp messageStamp, long blockId, EMessageType eMessageType)
        {
            if (eMessageType == EMessageType.StartCHDU)
            {
                messageStamp.StartChduID = blockId;
                SetChduStartIdState(messageStamp.StartChduID);
                SetAuthenticationID(messageStamp.AutentificationID);
                SetIdentificationID(messageStamp.IdentificationID);
            }
            else if (eMessageType == EMessageType.IdentityData)
            {
                messageStamp.IdentificationID = blockId;
                SetIdentificationID(messageStamp.IdentificationID);
            }
            else if (eMessageType == EMessageType.AuthData)
            {
                messageStamp.AutentificationID = blockId;
                SetAuthenticationID(messageStamp.AutentificationID);
            }
            else if (eMessageType == EMessageType.SendLogo)
            {
                messageStamp.Logo = blockId;
            }
            else if (eMessageType == EMessageType.LoginDocumentFail || eMessageType == EMessageType.LoginLocationFail ||
                eMessageType == EMessageType.ReLoginDocumentFail || eMessageType == EMessageType.ReLoginLocationFail ||
                eMessageType == EMessageType.RepairFailDocument || eMessageType == EMessageType.RepairFailLocation ||
                eMessageType == EMessageType.ReLoginDocumentFailFS || eMessageType == EMessageType.ReLoginLocationFailFS)
            {
                messageStamp.LastFailBlock = blockId;
                // The oldest fail date is set only while it is still MinValue, so the earliest
                // unsent document date is kept across later failures.
                if (messageStamp.OldestFailBlock == DateTime.MinValue)
                {
                    messageStamp.OldestFailBlock = messageStamp.LastReceiptDate;
                }
            }
            else if (eMessageType == EMessageType.FinancialStatement)
            {
                messageStamp.LastFinancialStatement = blockId;
            }
            else if (eMessageType == EMessageType.TurnsFinancialStatement)
            {
                messageStamp.LastTurnsFinancialStatement = blockId;
            }
            else if (eMessageType == EMessageType.LicenseTaxIS)
            {
                // The license text is the looked-up prefix followed by the block id of the license
                // message.
                messageStamp.License = ResourceDecoder.Lookup(1840683743) + blockId;
            }
            // The hash is computed last, after every field change above, so the written stamp
            // verifies.
            messageStamp.HashCode = messageStamp.ComputeHashCode();
        }

        /// <summary>
        /// Loops until count bytes have arrived, because a single Read may return fewer than
        /// requested; a timeout surfaces as TimeoutException from Read.
        /// </summary>
        private int ReadInputStreamBytes(byte[] bytes, int count)
        {
            int iRead = 0;
            while (iRead < count)
            {
                int iLocalRead = chduPort.Read(bytes, iRead, count - iRead);
                iRead += iLocalRead;
            }
            return iRead;
        }

        /// <summary>
        /// Reads one device reply. The 8-byte header is read with the strategy matching the port
        /// and read mode, the two-character status code is mapped to errors 4003-4008, and for the
        /// block-data command the payload is appended, its length taken from header bytes 2-3.
        /// Timeouts become error 4027 after the exchanged bytes are traced.
        /// </summary>
        private List<byte> ReadPortBytes(bool dataPart, List<byte> sendBuffer)
        {
            List<byte> responseBytes = new List<byte>(8);
            try
            {
                // A native port is read with a single Read call for all eight bytes.
                if (Port is TaxISSerialNativePort)
                {
                    byte[] command = new byte[8];
                    chduPort.Read(command, 0, 8);
                    responseBytes.AddRange(command);
                }
                else if (ReadSerialPortMode == ESerialPortreadMode.Buffered)
                {
                    byte[] command = new byte[8];
                    // Buffered mode forces a 3000 ms read timeout for this reply, and it stays in
                    // effect for the payload too; Execute resets it on a later command only when
                    // the normal and print timeouts differ.
                    chduPort.ReadTimeout = 3000;
                    ReadInputStreamBytes(command, 8);
                    responseBytes.AddRange(command);
                }
                else
                {
                    for (int i = 0; i < 8; i++)
                    {
                        int b = chduPort.ReadByte();
                        responseBytes.Add((byte)b);
                    }
                }
                string responseCode;
                responseCode = BConvert.BytesToString(responseBytes.GetRange(0, 2));
                // The status code is the first two reply bytes as text; each rejected code raises
                // its own error number.
                if (responseCode == ResourceDecoder.Lookup(1840683735))
                {
                    throw new TaxisDrvException(4003, ResourceDecoder.Lookup(1840683777));
                }
                else if (responseCode == ResourceDecoder.Lookup(1840683758))
                {
                    throw new TaxisDrvException(4004, ResourceDecoder.Lookup(1840683813));
                }
                else if (responseCode == ResourceDecoder.Lookup(1840683749))
                {
                    throw new TaxisDrvException(4005, ResourceDecoder.Lookup(1840683842));
                }
                else if (responseCode == ResourceDecoder.Lookup(1840683772))
                {
                    // The out-of-range code is accepted only for the block-data command and only
                    // with OutOfRangeIsEmpty. The reply is then replaced by a synthetic eight-byte
                    // header whose length and index bytes are zero, so no payload is read and the
                    // block comes back empty.
                    if (OutOfRangeIsEmpty && BConvert.BytesToString(sendBuffer.GetRange(0, 2)) == ResourceDecoder.Lookup(1840684029))
                    {
                        responseBytes = new List<byte>(8);
                        responseBytes.Add((byte)0x2b);
                        responseBytes.Add(0x58);
                        responseBytes.Add(0x00);
                        responseBytes.Add(0x00);
                        responseBytes.Add(0x00);
                        responseBytes.Add(0x00);
                        responseBytes.Add(0x00);
                        responseBytes.Add(0x00);
                    }
                    else
                    {
                        throw new TaxisDrvException(4006, ResourceDecoder.Lookup(1840684020));
                    }
                }
                else if (responseCode == ResourceDecoder.Lookup(1840683763))
                {
                    throw new TaxisDrvException(4007, ResourceDecoder.Lookup(1840683050));
                }
                else if (responseCode == ResourceDecoder.Lookup(1840683786))
                {
                    throw new TaxisDrvException(4008, ResourceDecoder.Lookup(1840683083));
                }
                // Example: a header length of 500 reads 500 more bytes, so ReadBlock receives 508
                // bytes and strips the first 8.
                if (dataPart)
                {
                    long lDataLength = BConvert.BytesToLong(responseBytes.GetRange(2, 2));

                    if (Port is TaxISSerialNativePort)
                    {
                        byte[] command = new byte[lDataLength];
                        chduPort.Read(command, 0, (int)lDataLength);
                        responseBytes.AddRange(command);
                    }
                    else if (ReadSerialPortMode == ESerialPortreadMode.Buffered)
                    {
                        byte[] command = new byte[lDataLength];
                        ReadInputStreamBytes(command, (int)lDataLength);
                        responseBytes.AddRange(command);
                    }
                    else
                    {
                        for (int i = 0; i < lDataLength; i++)
                        {
                            int b = chduPort.ReadByte();
                            responseBytes.Add((byte)b);
                        }
                    }
                }
            }
            catch (TimeoutException)
            {
                TaxisDrv.TraceInfo(string.Format(ResourceDecoder.Lookup(1840683094),
                    BConvert.BytesToHex(sendBuffer.ToArray(), ResourceDecoder.Lookup(1840681705)),
                    BConvert.BytesToHex(responseBytes.ToArray(), ResourceDecoder.Lookup(1840681705))));
                throw new TaxisDrvException(4027, ResourceDecoder.Lookup(1840683128));
            }

            return responseBytes;
        }

        /// <summary>
        /// Holds the monitor of this instance for one complete write-and-read exchange, so replies
        /// cannot be paired with another thread's command.
        /// </summary>
        private List<byte> ExecuteLocked(List<byte> commandBytes)
        {
            List<byte> responseBytes;
            lock (this)
            {
                responseBytes = Execute(commandBytes);
            }
            return responseBytes;
        }

        /// <summary>
        /// Public entry for raw commands; locking applies only when CheckExecutingCommand is set.
        /// </summary>
        public List<byte> ExecuteCommand(List<byte> commandBytes)
        {
            if (this.CheckExecutingCommand)
            {
                return ExecuteLocked(commandBytes);
            }

            return Execute(commandBytes);
        }

        /// <summary>
        /// Sends one command and returns the raw reply. Before each write, pending input and output
        /// are discarded, so stale bytes from an earlier exchange are not read as this reply. In
        /// OnWriteOnPort mode, an InvalidOperationException or IOException while discarding, or an
        /// IOException while writing, triggers one reconnect and one retry. A second failure
        /// propagates.
        /// </summary>
        private List<byte> Execute(List<byte> commandBytes)
        {
            // OnExecuteCommand checks the connection before every command, including the many
            // index reads made by searches.
            if (autoConnectMode == EAutoConnectMode.OnExecuteCommand && Port.IsHardwarePort)
            {
                CheckConnection(true);
            }
            byte[] localCommandBytes = commandBytes.ToArray();
            if (autoConnectMode == EAutoConnectMode.OnWriteOnPort && Port.IsHardwarePort)
            {
                try
                {
                    chduPort.DiscardInBuffer();
                    chduPort.DiscardOutBuffer();
                }
                catch (InvalidOperationException)
                {
                    this.CheckConnection(true);

                    chduPort.DiscardInBuffer();
                    chduPort.DiscardOutBuffer();
                }
                catch (IOException)
                {
                    this.CheckConnection(true);

                    chduPort.DiscardInBuffer();
                    chduPort.DiscardOutBuffer();
                }

                try
                {
                    chduPort.Write(localCommandBytes, 0, localCommandBytes.Length);
                }
                catch (IOException)
                {
                    this.CheckConnection(true);

                    chduPort.DiscardInBuffer();
                    chduPort.DiscardOutBuffer();

                    chduPort.Write(localCommandBytes, 0, localCommandBytes.Length);
                }
            }
            else
            {
                chduPort.DiscardInBuffer();
                chduPort.DiscardOutBuffer();

                chduPort.Write(localCommandBytes, 0, localCommandBytes.Length);
            }
            List<byte> bytes = new List<byte>();
            // The command is identified by its first two bytes as text; a command shorter than two
            // bytes makes GetRange throw ArgumentException.
            string command = BConvert.BytesToString(commandBytes.GetRange(0, 2));
            // The timeout is switched only when config gave different normal and print timeouts:
            // the print-write command gets the print timeout, all others the normal one, and the
            // port is touched only when the value changes.
            if (nativePortReadTimeout != nativePortReadTimeoutPrint)
            {
                if (command == ResourceDecoder.Lookup(1840683309))
                {
                    if (chduPort.ReadTimeout != nativePortReadTimeoutPrint)
                    {
                        chduPort.ReadTimeout = nativePortReadTimeoutPrint;
                    }
                }
                else
                {
                    if (chduPort.ReadTimeout != nativePortReadTimeout)
                    {
                        chduPort.ReadTimeout = nativePortReadTimeout;
                    }
                }
            }
            // Only the block-data command, the same prefix used by ReadBlock and ReadBlockData,
            // expects a payload after the header.
            bytes = ReadPortBytes(command == ResourceDecoder.Lookup(1840684029), commandBytes);
            if (bytes.Count < 2)
            {
                throw new TaxisDrvException(4009, ResourceDecoder.Lookup(1840683300));
            }
            return bytes;
        }

        /// <summary>
        /// The command string is encoded as-is, with no terminator added.
        /// </summary>
        internal List<byte> ExecuteTextCommand(string command, Encoding encoding)
        {
            List<byte> sendBytes = new List<byte>();
            sendBytes.AddRange(encoding.GetBytes(command));
            return ExecuteCommand(sendBytes);
        }

        internal List<byte> ExecuteUtf8Command(string command)
        {
            return ExecuteTextCommand(command, Encoding.UTF8);
        }

        /// <summary>
        /// GetVersion, IsPrinterReady, GetPrinterCheckReady, IsDeviceReady and GetUsedBlockCount
        /// all send the same status command and read different bytes of its 8-byte reply. Here
        /// bytes 2-3 form the version number, and a separator is inserted after its first digit;
        /// for example 123 becomes "1", the separator, then "23".
        /// </summary>
        public string GetVersion()
        {
            List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840683375));
            if (readBytes.Count == 8)
            {
                string result = BConvert.BytesToLong(readBytes.GetRange(2, 2)).ToString();
                return result.Substring(0, 1) + ResourceDecoder.Lookup(1840681681) + result.Substring(1);
            }
            else
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840683360));
            }
        }

        /// <summary>
        /// A handler receives fresh args and decides IsReady, Message and StatusCode itself.
        /// Without one, the device status is used and the message is empty with status code 0.
        /// </summary>
        public CheckPrinterStatusEventArgs IsPrinterReady(string printer)
        {
            if (checkPrinterStatusHandler != null)
            {
                // vyvola event
                CheckPrinterStatusEventArgs e = new CheckPrinterStatusEventArgs(printer);
                checkPrinterStatusHandler(this, e);
                return e;
            }
            // skontroluje pripojenie tlaciary vnutornou metodou
            bool ready = IsPrinterReady();
            CheckPrinterStatusEventArgs e1 = new CheckPrinterStatusEventArgs(printer);
            e1.IsReady = ready;
            e1.Message = string.Empty;
            e1.StatusCode = 0;
            return e1;
        }

        /// <summary>
        /// Ready means a full 8-byte reply whose first two bytes are '+' and '1'.
        /// </summary>
        public bool IsPrinterReady()
        {
            List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840683375));
            return readBytes.Count == 8 && (readBytes[0] == '+' && readBytes[1] == '1');
        }

        /// <param name="baudRate">od 0 - 999999 </param>
        public void SetPrinterBaudRate(int baudRate)
        {
            // Accepts 0 to 999999 and sends the value zero-padded to six digits after the command
            // prefix; for example 9600 is sent as "009600". Any 8-byte reply counts as success.
            if (baudRate > 999999 || baudRate < 0)
            {
                throw new TaxisDrvException(4007, ResourceDecoder.Lookup(1840683447));
            }
            string localCommand = string.Concat(ResourceDecoder.Lookup(1840684580), (baudRate.ToString().PadLeft(6, '0')));
            List<byte> readBytes = ExecuteUtf8Command(localCommand);
            if (readBytes.Count != 8)
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684603) + baudRate);
            }
        }

        /// <summary>
        /// Same range check and six-digit zero padding as SetPrinterBaudRate, but with a different
        /// command prefix.
        /// </summary>
        public void SetBaudRateRS232(int baudRate)
        {
            if (baudRate > 999999 || baudRate < 0)
            {
                throw new TaxisDrvException(4007, ResourceDecoder.Lookup(1840684722));
            }
            string localCommand = string.Concat(ResourceDecoder.Lookup(1840684819), (baudRate.ToString().PadLeft(6, '0')));
            List<byte> readBytes = ExecuteUtf8Command(localCommand);
            if (readBytes.Count != 8)
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684842) + baudRate);
            }
        }

        /// <summary>
        /// Sends the command prefix followed by one of two looked-up suffixes for true or false;
        /// any 8-byte reply counts as success.
        /// </summary>
        public void SetPrinterCheckReady(bool checkReady)
        {
            string localCommand = string.Concat(ResourceDecoder.Lookup(1840684991), (checkReady ? ResourceDecoder.Lookup(1840685001) : ResourceDecoder.Lookup(1840684977)));
            List<byte> readBytes = ExecuteUtf8Command(localCommand);

            if (readBytes.Count != 8)
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684993));
            }
        }

        /// <summary>
        /// Reads status bytes 0-1 as a number and reports any non-zero value as true; these are the
        /// same bytes IsPrinterReady compares with '+' and '1'.
        /// </summary>
        public bool GetPrinterCheckReady()
        {
            List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840683375));
            if (readBytes.Count == 8)
            {
                long status = BConvert.BytesToLong(readBytes.GetRange(0, 2));
                return status != 0;
            }
            else
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684108));
            }
        }

        /// <summary>
        /// Used by OpenDriver to probe candidate ports, so every exception, including timeouts,
        /// simply means "not ready".
        /// </summary>
        private bool IsDeviceReady()
        {
            try
            {
                List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840683375));
                if (readBytes.Count == 8)
                {
                    return true;
                }
                return false;
            }
            catch (Exception)
            {
                return false;
            }
        }

        /// <summary>
        /// Uses its own command; reply bytes 4-7 hold the serial number, returned as a decimal
        /// string.
        /// </summary>
        public string GetSerialNumber()
        {
            List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840684219));
            if (readBytes.Count == 8)
            {
                return BConvert.BytesToLong(readBytes.GetRange(4, 4)).ToString();
            }
            else
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684236));
            }
        }

        /// <summary>
        /// Seeds the TaxISFilePort of backup, restore and export files. A numeric serial number
        /// maps to itself, for example "123456" to 123456; any other string uses its string hash.
        /// The cached value must exist, so Initialize must have run.
        /// </summary>
        private long GetSerialNumberAsLong()
        {
            long result;
            if (Int64.TryParse(CachedSerialNumber(), out result))
            {
                return result;
            }
            return CachedSerialNumber().GetHashCode();
        }

        internal string GetStateNote()
        {
            if (GetChduState() != null)
            {
                return GetChduState().StateNote;
            }

            return string.Empty;
        }

        /// <summary>
        /// Status reply bytes 4-7 hold the number of used blocks; blocks are numbered from 0, so
        /// the last block everywhere is this count minus 1.
        /// </summary>
        public long GetUsedBlockCount()
        {
            List<byte> readBytes = ExecuteUtf8Command(ResourceDecoder.Lookup(1840683375));
            if (readBytes.Count == 8)
            {
                long lBlockNumber = BConvert.BytesToLong(readBytes.GetRange(4, 4));
                return lBlockNumber;
            }
            else
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684309));
            }
        }

        /// <summary>
        /// Default is rejected with 4011; any other mode is sent as its integer value formatted
        /// into the command.
        /// </summary>
        public void OpenCashDrawer(ECashDrawerMode mode)
        {
            if (mode == ECashDrawerMode.Default)
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684392));
            }
            string command = string.Format(ResourceDecoder.Lookup(1840684503), (int)mode);
            List<byte> readBytes = ExecuteUtf8Command(command);
            if (readBytes.Count != 8)
            {
                throw new TaxisDrvException(4011, ResourceDecoder.Lookup(1840684518));
            }
        }

        /// <summary>
        /// The public two-argument form always stops at the most recent StartCHDU block.
        /// </summary>
        public long FindLastBlock(EMessageType[] typesBlock, long startBlock)
        {
            return FindLastBlock(typesBlock, startBlock, true);
        }

        /// <summary>
        /// Returns the highest cached block id among the requested types, or -1 to force a scan. A
        /// type without a cached id, a type outside the cached set, or a cached id not above the
        /// current maximum all end in the final else and give -1. Order therefore matters:
        /// {AuthData=40, IdentityData=55} gives 55, while {IdentityData=55, AuthData=40} gives -1.
        /// A SendLogo request with no logo returns long.MinValue, meaning "known absent".
        /// </summary>
        private long GetCachedValue(EMessageType[] typesBlock)
        {
            long returnIndex = -1;
            //cache
            foreach (EMessageType messageType in typesBlock)
            {
                if (messageType == EMessageType.AuthData && returnIndex < GetChduState().AutentificationID && GetChduState().AutentificationID != -1)
                {
                    returnIndex = GetChduState().AutentificationID;
                }
                else if (messageType == EMessageType.IdentityData && returnIndex < GetChduState().IdentificationID && GetChduState().IdentificationID != -1)
                {
                    returnIndex = GetChduState().IdentificationID;
                }
                else if (messageType == EMessageType.StartCHDU && returnIndex < GetChduState().StartCHDU &&
                    GetChduState().StartCHDU != -1)
                {
                    returnIndex = GetChduState().StartCHDU;
                }
                else if (messageType == EMessageType.FinancialStatement &&
                    returnIndex < GetChduState().LastFinancialStatement && GetChduState().LastFinancialStatement != -1)
                {
                    returnIndex = GetChduState().LastFinancialStatement;
                }
                else if (messageType == EMessageType.TurnsFinancialStatement &&
                    returnIndex < GetChduState().LastTurnsFinancialStatement &&
                    GetChduState().LastTurnsFinancialStatement != -1)
                {
                    returnIndex = GetChduState().LastTurnsFinancialStatement;
                }
                else if (messageType == EMessageType.SendLogo)
                {
                    // long.MinValue tells the callers to return -1 at once without scanning,
                    // because the state already says no logo exists.
                    if (GetChduState().LogoID == -1)
                    {
                        return long.MinValue;
                    }
                    returnIndex = GetChduState().LogoID;
                }
                else
                {
                    returnIndex = -1;
                    break;
                }
            }
            return returnIndex;
        }

        /// <summary>
        /// Finds the start block of the latest message of any listed type at or below startBlock
        /// (-1 = last used block). A cached id is used only when it is below startBlock. Otherwise
        /// the scan walks backwards, reading one index per visited block, jumping from a message's
        /// last block by its block number to the previous message. Block 0 is never read because
        /// the loop stops at 1.
        /// </summary>
        public long FindLastBlock(EMessageType[] typesBlock, long startBlock, bool onlyToInitialize)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677425) + typesBlock.ToString());
            long lastIndex = GetCachedValue(typesBlock);
            if (lastIndex == long.MinValue)
            {
                return -1;
            }
            if (startBlock == -1)
            {
                startBlock = GetUsedBlockCount() - 1;
            }

            if (lastIndex > -1 && lastIndex < startBlock)
            {
                TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677483));
                return lastIndex;
            }
            for (long i = startBlock; i > 0;)
            {
                ChduBlockIndex bIndex = ReadBlockIndex(i);

                if (typesBlock.ToArray().Contains(bIndex.MessageType))
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677512));
                    // Example: if block 104 matches, is not a start block and has block number 5,
                    // the message starts at 104 - 5 + 1 = 100.
                    if (bIndex.IsStartMessage)
                    {
                        return i;
                    }
                    return i - bIndex.BlockNumber + 1;
                }
                // With onlyToInitialize, the search does not go past the most recent StartCHDU
                // block, so messages from before the last initialization are not found.
                if (onlyToInitialize && bIndex.MessageType == EMessageType.StartCHDU)
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677541));
                    return -1;
                }
                // A block number of 0, or an Empty block, moves back by one block; otherwise the
                // walk jumps back by the block number. From 104 with number 5 it lands on 99, the
                // last block of the previous message.
                if (bIndex.BlockNumber == 0)
                {
                    i--;
                }
                else if (bIndex.MessageType == EMessageType.Empty)
                {
                    i--;
                }
                else
                {
                    i -= bIndex.BlockNumber;
                }
            }
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677570));
            return -1;
        }

        /// <summary>
        /// Variant for stored message types: besides walking backwards as FindLastBlock does, it
        /// opens each non-empty stamp it passes and follows the block id that the stamp records for
        /// the requested type. This can find the message without walking down to it. Other types go
        /// straight to FindLastBlock.
        /// </summary>
        public long FindLastBlockQuick(EMessageType typeBlock, long startBlock, bool onlyToInitialize)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677631) + typeBlock);
            if (!ExtensionMessageType.IsStoredMessageBlock(typeBlock))
            {
                return FindLastBlock(new EMessageType[] { typeBlock }, startBlock, onlyToInitialize);
            }
            long lastIndex = GetCachedValue(new EMessageType[] { typeBlock });
            if (lastIndex == long.MinValue)
            {
                return -1;
            }
            if (startBlock == -1)
            {
                startBlock = GetUsedBlockCount() - 1;
            }

            if (lastIndex > -1 && lastIndex < startBlock)
            {
                TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677483));
                return lastIndex;
            }

            // Remembers referenced block ids already checked, so many stamps pointing at the same
            // wrong block cost only one extra index read.
            List<long> alereadExistsMessageBlocks = new List<long>();
            for (long i = startBlock; i > 0;)
            {
                ChduBlockIndex bIndex = ReadBlockIndex(i);

                if (typeBlock == bIndex.MessageType)
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677512));
                    if (bIndex.IsStartMessage)
                    {
                        return i;
                    }
                    return i - bIndex.BlockNumber + 1;
                }
                if (onlyToInitialize && bIndex.MessageType == EMessageType.StartCHDU)
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677541));
                    return -1;
                }

                if (bIndex.IsStampMessage && bIndex.MessageType != EMessageType.Empty)
                {
                    // A stamp that cannot be read or parsed is ignored and the backward walk
                    // continues.
                    try
                    {
                        ChduBlockData stampBlockData = ReadBlock(i);
                        MessageStampBlock messageStampBlock = new MessageStampBlock(stampBlockData);
                        if (messageStampBlock.Stamp != null)
                        {
                            long messageStampBlockID = messageStampBlock.Stamp.GetMessageBlockId(typeBlock);
                            if (messageStampBlockID != -1)
                            {
                                if (!alereadExistsMessageBlocks.Contains(messageStampBlockID))
                                {
                                    ChduBlockIndex messageHeadBlockIndex = ReadBlockIndex(messageStampBlockID);
                                    // A reference counts only when the block it points to really
                                    // has the requested type; its start is then computed from that
                                    // block's number as in the walk.
                                    if (typeBlock == messageHeadBlockIndex.MessageType)
                                    {
                                        TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677512));
                                        if (messageHeadBlockIndex.IsStartMessage)
                                        {
                                            return messageStampBlockID;
                                        }
                                        return messageStampBlockID - messageHeadBlockIndex.BlockNumber + 1;
                                    }
                                    alereadExistsMessageBlocks.Add(messageStampBlockID);
                                }
                            }
                        }
                    }
                    catch (Exception)
                    {
                    }
                }

                if (bIndex.BlockNumber == 0)
                {
                    i--;
                }
                else if (bIndex.MessageType == EMessageType.Empty)
                {
                    i--;
                }
                else
                {
                    i -= bIndex.BlockNumber;
                }
            }
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677570));
            return -1;
        }

        /// <summary>
        /// Backward search that verifies every jump. isForeground marks that i was reached by a
        /// jump, and headBlockIndex is the block to resume from, one below where the jump began. A
        /// jump holds only if it lands on a stamp block or exactly on headBlockIndex; otherwise the
        /// walk returns to headBlockIndex and steps down one block at a time. Unlike FindLastBlock,
        /// block 0 and the StartCHDU block itself are inspected.
        /// </summary>
        public long FindLastBlockWithInspection(EMessageType[] typesBlock, long startBlock, bool onlyToInitialize)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677425) + typesBlock.ToString());
            long lastIndex = GetCachedValue(typesBlock);
            if (lastIndex == long.MinValue)
            {
                return -1;
            }
            if (startBlock == -1)
            {
                startBlock = GetUsedBlockCount() - 1;
            }

            if (lastIndex > -1 && lastIndex < startBlock)
            {
                TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677483));
                return lastIndex;
            }

            // With onlyToInitialize the lower bound is StartCHDU (clamped at 0); otherwise the
            // search may go down to block 0.
            long minIndex = Math.Max(onlyToInitialize ? GetChduState().StartCHDU : 0, 0);

            long i = startBlock;
            long headBlockIndex = startBlock;
            bool isForeground = false;
            while (i >= minIndex)
            {
                ChduBlockIndex bIndex = ReadBlockIndex(i);

                // Example: a non-matching stamp at 104 with number 5 sets headBlockIndex 103 and
                // jumps to 99. If 99 is not a stamp, the walk goes back to 103 and continues one
                // block at a time.
                if (isForeground && !bIndex.IsStampMessage && i != headBlockIndex)
                {
                    i = headBlockIndex;
                    isForeground = false;
                    continue;
                }

                if (typesBlock.ToArray().Contains(bIndex.MessageType))
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677512));
                    if (bIndex.IsStartMessage)
                    {
                        return i;
                    }

                    // A matching block that is not a start jumps to its computed start, and that
                    // landing block is checked by the rule above before its start flag is trusted.
                    if (bIndex.BlockNumber > 0)
                    {
                        headBlockIndex = i - 1;
                        i = i - bIndex.BlockNumber + 1;
                        isForeground = true;
                        continue;
                    }
                }
                else if (onlyToInitialize && bIndex.MessageType == EMessageType.StartCHDU)
                {
                    TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677541));
                    return -1;
                }

                // Without a usable block number there is nothing to verify, so the walk steps down
                // one block and clears the jump marker.
                if (bIndex.BlockNumber <= 0 || bIndex.MessageType == EMessageType.Empty)
                {
                    i--;
                    headBlockIndex = i;
                    isForeground = false;
                }
                else
                {
                    headBlockIndex = i - 1;
                    i -= bIndex.BlockNumber;
                    isForeground = true;
                }
            }
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677570));
            return -1;
        }

        private long FindLastBlock(EMessageType typesBlock, long startBlock, bool onlyToInitialize)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677652) + typesBlock + ResourceDecoder.Lookup(1840677686) + startBlock);
            return FindLastBlock(new EMessageType[] { typesBlock }, startBlock, onlyToInitialize);
        }

        private long FindLastBlock(EMessageType typesBlock, bool onlyToInitialize)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677652) + typesBlock);
            return FindLastBlock(typesBlock, -1, onlyToInitialize);
        }

        /// <summary>
        /// Returns the first block of the message containing startBlock (-1 = last used block).
        /// Example: block 104 with number 5, not a start block, gives 100; a start block returns
        /// itself.
        /// </summary>
        private long FindLastBlock(long startBlock)
        {
            if (startBlock == -1)
            {
                startBlock = GetUsedBlockCount() - 1;
            }
            ChduBlockIndex bIndex = ReadBlockIndex(startBlock);
            if (bIndex.IsStartMessage)
            {
                return startBlock;
            }
            return startBlock - bIndex.BlockNumber + 1;
        }

        /// <summary>
        /// Reads the message at initId as InitializationDriverData and accepts it only if its key
        /// validates against the device's live serial number; any read, parse or validation failure
        /// gives null.
        /// </summary>
        private InitializationDriverData ReadInitializationDriverData(long initId)
        {
            try
            {
                ChduMessage initMessage = ReadMessage(initId);
                InitializationDriverData data =
                    BConvert.GetObject(initMessage.RequestData, typeof(InitializationDriverData)) as InitializationDriverData;
                if (data != null)
                {
                    data.BlockID = initId;
                    if (data.ValidateKey(GetSerialNumber()))
                    {
                        return data;
                    }
                }
                return null;
            }
            catch (System.Exception)
            {
                return null;
            }
        }

        /// <summary>
        /// Resolves the registration block. The stamp's id is tried first: it must lie within the
        /// used range, be the start of a StartCHDU message and hold valid initialization data.
        /// Otherwise the last StartCHDU is searched for. On success the state gets the block id,
        /// registration key, DIC and external serial number; on failure the state is left untouched
        /// and false is returned.
        /// </summary>
        private bool CHDUValidation(ChduStateRecord chduState, long initID)
        {
            long blockId = initID;
            long globalUsedBlockCount = GetUsedBlockCount();

            if (blockId >= 0 && blockId < globalUsedBlockCount)
            {
                ChduBlockIndex blockIndex = ReadBlockIndex(blockId);
                if (blockIndex.MessageType == EMessageType.StartCHDU && blockIndex.IsStartMessage)
                {
                    InitializationDriverData data = ReadInitializationDriverData(blockId);
                    if (data != null)
                    {
                        chduState.StartCHDU = blockId;
                        chduState.RegistrationKey = data.GetRegisterKey(GetSerialNumber());
                        chduState.DIC = data.DIC;
                        chduState.ExternalSerialNumber = data.ExternalSerialNumber;
                        return true;
                    }
                }
            }

            blockId = EnableQuickFind
                ? FindLastBlockQuick(EMessageType.StartCHDU, -1, true)
                : FindLastBlock(EMessageType.StartCHDU, true);

            if (blockId != -1)
            {
                InitializationDriverData data = ReadInitializationDriverData(blockId);

                if (data != null)
                {
                    chduState.StartCHDU = blockId;
                    chduState.RegistrationKey = data.GetRegisterKey(GetSerialNumber());
                    chduState.DIC = data.DIC;
                    chduState.ExternalSerialNumber = data.ExternalSerialNumber;
                    return true;
                }
            }
            return false;
        }

        private void SetChduStartIdState(long blockId)
        {
            GetChduState().StartCHDU = blockId;
        }

        /// <summary>
        /// Validates the license message referenced by the state. Nothing happens when the state
        /// has no license id. Otherwise the id must be inside the used range and belong to a
        /// LicenseTaxIS message whose data verifies for dicTaxpayer. Every failure marks the state
        /// Neplatna and raises 4030.
        /// </summary>
        private void CHDULicenseValidate(ChduStateRecord chduState, string dicTaxpayer)
        {
            long blockId = chduState.LicenseID;
            if (blockId != -1)
            {
                long globalUsedBlockCount = GetUsedBlockCount();
                if (blockId >= 0 && blockId < globalUsedBlockCount)
                {
                    // ReadMessage first moves to the message's first block, so a license id
                    // pointing anywhere inside the message still validates.
                    ChduMessage licenseMessage = ReadMessage(blockId);
                    if (licenseMessage.StartBlockIndex.MessageType == EMessageType.LicenseTaxIS)
                    {
                        LicenseMessage data = BConvert.GetObject<LicenseMessage>(licenseMessage.RequestData);
                        if (data == null || !data.VerifyLicense(dicTaxpayer))
                        {
                            chduState.LicenseState = ELicenseState.Neplatna;
                            throw new TaxisDrvException(4030, ResourceDecoder.Lookup(1840677699));
                        }
                    }
                    else
                    {
                        chduState.LicenseState = ELicenseState.Neplatna;
                        throw new TaxisDrvException(4030, string.Format(ResourceDecoder.Lookup(1840677755), blockId));
                    }
                }
                else
                {
                    chduState.LicenseState = ELicenseState.Neplatna;
                    throw new TaxisDrvException(4030, string.Format(ResourceDecoder.Lookup(1840677798), blockId, dicTaxpayer));
                }
            }
        }

        /// <summary>
        /// After the validity check, a license in state Obmedzena also limits dates: a createDate
        /// after LicenseDate raises 4029.
        /// </summary>
        internal void CheckLicenseDate(string dicTaxpayer, DateTime createDate)
        {
            CHDULicenseValidate(GetChduState(), dicTaxpayer);
            if (GetChduState().LicenseState == ELicenseState.Obmedzena)
            {
                if (createDate > GetChduState().LicenseDate)
                {
                    throw new TaxisDrvException(4029, string.Format(ResourceDecoder.Lookup(1840677865), GetChduState().LicenseDate, dicTaxpayer));
                }
            }
        }

        /// <summary>
        /// Keeps the stored id when it is inside the used range and marks the start of an AuthData
        /// message; otherwise it searches, returning -1 when nothing is found above the last
        /// StartCHDU.
        /// </summary>
        private long CheckAuthenticationID(long blockId)
        {
            long initID = blockId;
            long globalUsedBlockCount = GetUsedBlockCount();

            if (initID >= 0 && initID < globalUsedBlockCount)
            {
                ChduBlockIndex blockIndex = ReadBlockIndex(initID);
                if (blockIndex.MessageType == EMessageType.AuthData && blockIndex.IsStartMessage)
                {
                    return initID;
                }
            }

            initID = EnableQuickFind
                ? FindLastBlockQuick(EMessageType.AuthData, -1, true)
                : FindLastBlock(EMessageType.AuthData, true);

            return initID;
        }

        private void SetAuthenticationID(long blockId)
        {
            GetChduState().AutentificationID = blockId;
        }

        /// <summary>
        /// Same check-then-search pattern as CheckAuthenticationID, for IdentityData messages.
        /// </summary>
        private long CheckIdentificationID(long blockId)
        {
            long initId = blockId;
            long globalUsedBlockCount = GetUsedBlockCount();
            if (initId >= 0 && initId < globalUsedBlockCount)
            {
                ChduBlockIndex blockIndex = ReadBlockIndex(initId);
                if (blockIndex.MessageType == EMessageType.IdentityData && blockIndex.IsStartMessage)
                {
                    return initId;
                }
            }

            initId = EnableQuickFind
                ? FindLastBlockQuick(EMessageType.IdentityData, -1, true)
                : FindLastBlock(EMessageType.IdentityData, true);

            return initId;
        }

        private void SetIdentificationID(long blockId)
        {
            GetChduState().IdentificationID = blockId;
        }

        /// <summary>
        /// Sends the index command with the block id as 4 bytes. The index is built from reply
        /// bytes 4-7, and its flag argument is whether the reply's two-character status equals one
        /// specific looked-up code.
        /// </summary>
        public ChduBlockIndex ReadBlockIndex(long blockId)
        {
            List<byte> commandBytes = new List<byte>();
            commandBytes.AddRange(Encoding.ASCII.GetBytes(ResourceDecoder.Lookup(1840676922)));
            commandBytes.AddRange(BConvert.LongToBytes(blockId, 4));
            List<byte> readBytes = ExecuteCommand(commandBytes);

            ChduBlockIndex result =
                new ChduBlockIndex(readBytes.GetRange(4, 4).ToArray(),
                    BConvert.BytesToString(readBytes.GetRange(0, 2)) == ResourceDecoder.Lookup(1840676943));
            return result;
        }

        /// <summary>
        /// Uses the block-data command, so Execute reads the payload, and drops the 8-byte header
        /// to return only the stored data.
        /// </summary>
        private byte[] ReadBlockData(long blockId)
        {
            List<byte> commandBytes = new List<byte>();
            commandBytes.AddRange(Encoding.ASCII.GetBytes(ResourceDecoder.Lookup(1840676934)));
            commandBytes.AddRange(BConvert.LongToBytes(blockId, 4));
            List<byte> readBytes = ExecuteCommand(commandBytes);
            if (readBytes.Count > 0)
            {
                readBytes.RemoveRange(0, 8);
            }
            return readBytes.ToArray();
        }

        /// <summary>
        /// One round trip gives both the index (reply bytes 4-7 plus the status flag, as in
        /// ReadBlockIndex) and the payload after the header.
        /// </summary>
        public ChduBlockData ReadBlock(long blockId)
        {
            List<byte> commandBytes = new List<byte>();
            commandBytes.AddRange(Encoding.ASCII.GetBytes(ResourceDecoder.Lookup(1840676934)));
            commandBytes.AddRange(BConvert.LongToBytes(blockId, 4));
            List<byte> readBytes = ExecuteCommand(commandBytes);

            ChduBlockIndex blockIndex =
                new ChduBlockIndex(readBytes.GetRange(4, 4).ToArray(),
                    BConvert.BytesToString(readBytes.GetRange(0, 2)) == ResourceDecoder.Lookup(1840676943));
            if (readBytes.Count > 0)
            {
                readBytes.RemoveRange(0, 8);
            }
            return new ChduBlockData(blockId, blockIndex, readBytes.ToArray());
        }

        /// <summary>
        /// Defaults to LastIfSuccess: a damaged message raises 4010 instead of being returned
        /// partially or replaced.
        /// </summary>
        public ChduMessage ReadMessage(long blockId)
        {
            return ReadMessage(blockId, EReadMessageMode.LastIfSuccess);
        }

        public ChduMessage ReadMessage(long blockId, EReadMessageMode mode)
        {

            // Validates the id twice, before and after moving to the message start; the second
            // error reports the start id that was computed.
            if (blockId < 0)
            {
                throw new TaxisDrvException(4018, string.Format(ResourceDecoder.Lookup(1840676955), blockId));
            }
            blockId = FindLastBlock(blockId);
            if (blockId < 0)
            {
                throw new TaxisDrvException(4018, string.Format(ResourceDecoder.Lookup(1840676955), blockId));
            }
            ChduMessage result = null;
            bool work = false;

            long recordBlockId = blockId;

            long globalUsedBlockCount = GetUsedBlockCount();

            // Reads forward from the message start until a stamp block, or until a new non-service
            // start block, has been read; the block that ends the loop is itself added when its
            // type matches. Service blocks inside a message are added without a type check.
            // Reaching the end of the device returns what was collected. Example: message 100-104
            // with its stamp at 104 gives five blocks and BlockCount 5.
            while (!work && blockId < globalUsedBlockCount)
            {
                ChduBlockData blockData = ReadBlock(blockId);
                if (result == null)
                {
                    result = new ChduMessage(blockId, blockData.BlockIndex);
                }
                if (blockData.BlockIndex.IsStampMessage || (
                    blockData.BlockIndex.IsStartMessage &&
                    recordBlockId != blockId &&
                    blockData.BlockIndex.MessageType != EMessageType.ServiceMessage))
                {
                    //pracovny blok alebo nova sprava => nacitavame spravu
                    work = true;
                }

                // A non-service block of another type inside the message means damage:
                // LastSuccessOrDamaged returns the partial message, LastSuccess reads the previous
                // message of the same type below this block, and other modes, or no earlier
                // message, raise 4010.
                if (blockData.BlockIndex.MessageType != result.StartBlockIndex.MessageType &&
                    blockData.BlockIndex.MessageType != EMessageType.ServiceMessage)
                {
                    if (mode == EReadMessageMode.LastSuccessOrDamaged)
                    {
                        return result;
                    }
                    if (mode == EReadMessageMode.LastSuccess)
                    {
                        long indexNew = FindLastBlock(result.StartBlockIndex.MessageType, blockId - 1, true);
                        if (indexNew != -1)
                        {
                            return ReadMessage(indexNew, mode);
                        }
                    }
                    throw new TaxisDrvException(4010, ResourceDecoder.Lookup(1840677048));
                }

                result.AddBlock(blockData);

                blockId++;
                result.BlockCount++;
            }

            return result;
        }

        /// <summary>
        /// Same walk and damage rules as ReadMessage, but once a non-request part has been read,
        /// the following blocks are only indexed, not fetched, until the stamp. Only request blocks
        /// and the stamp are loaded, while BlockCount still counts every block. A LastSuccess
        /// fallback reads the earlier message with ReadMessage, so that result includes all parts.
        /// </summary>
        public ChduMessage ReadMessageRequestAndStamp(long blockId, EReadMessageMode mode)
        {

            if (blockId < 0)
            {
                throw new TaxisDrvException(4018, string.Format(ResourceDecoder.Lookup(1840676955), blockId));
            }
            blockId = FindLastBlock(blockId);
            if (blockId < 0)
            {
                throw new TaxisDrvException(4018, string.Format(ResourceDecoder.Lookup(1840676955), blockId));
            }
            ChduMessage result = null;
            bool work = false;

            long recordBlockId = blockId;

            long globalUsedBlockCount = GetUsedBlockCount();

            EMessagePart previousPart = EMessagePart.Request;

            while (!work && blockId < globalUsedBlockCount)
            {
                // The flag is checked on the part of the previously read block, so the first
                // response or print block is still fetched in full before the cheaper index-only
                // reads begin.
                if (previousPart != EMessagePart.Request && previousPart != EMessagePart.Stamp)
                {
                    // nacitat index
                    ChduBlockIndex bIndex = ReadBlockIndex(blockId);

                    if (bIndex.MessagePart != EMessagePart.Stamp)
                    {
                        previousPart = bIndex.MessagePart;
                        blockId++;
                        result.BlockCount++;
                        continue;
                    }
                }

                ChduBlockData blockData = ReadBlock(blockId);
                previousPart = blockData.BlockIndex.MessagePart;

                if (result == null)
                {
                    result = new ChduMessage(blockId, blockData.BlockIndex);
                }
                if (blockData.BlockIndex.IsStampMessage || (
                    blockData.BlockIndex.IsStartMessage &&
                    recordBlockId != blockId &&
                    blockData.BlockIndex.MessageType != EMessageType.ServiceMessage))
                {
                    //pracovny blok alebo nova sprava => nacitavame spravu
                    work = true;
                }

                if (blockData.BlockIndex.MessageType != result.StartBlockIndex.MessageType &&
                    blockData.BlockIndex.MessageType != EMessageType.ServiceMessage)
                {
                    if (mode == EReadMessageMode.LastSuccessOrDamaged)
                    {
                        return result;
                    }
                    if (mode == EReadMessageMode.LastSuccess)
                    {
                        long indexNew = FindLastBlock(result.StartBlockIndex.MessageType, blockId - 1, true);
                        if (indexNew != -1)
                        {
                            return ReadMessage(indexNew, mode);
                        }
                    }
                    throw new TaxisDrvException(4010, ResourceDecoder.Lookup(1840677048));
                }

                result.AddBlock(blockData);

                blockId++;
                result.BlockCount++;
            }

            return result;
        }

        /// <summary>
        /// Vyhlada spravu podla jej ID.
        /// </summary>
        public ChduMessage ReadMessage(string chduIdentifikator)
        {
            // Accepts "serial#blockId"; the serial number must equal the cached one. For example
            // "123456#250" reads the message containing block 250 when the cached serial is
            // 123456. Any other shape, a different serial or a non-numeric id gives null.
            if (!string.IsNullOrEmpty(chduIdentifikator))
            {
                string[] item = chduIdentifikator.Split('#');
                if (item.Length == 2)
                {
                    if (item[0] != this.CachedSerialNumber())
                    {
                        return null;
                    }

                    long correctBlockId;
                    if (Int64.TryParse(item[1], out correctBlockId))
                    {
                        return ReadMessage(correctBlockId);
                    }
                }
            }
            return null;
        }

        /// <summary>
        /// Vyhlada spravu podla ExtenralID. Pri vyhladavani zacina od posledneho zapisaneho bloku
        /// </summary>
        public ChduMessage ReadMessageFromExternalId(string externalId, EMessageType[] messageTypes)
        {
            // Walks backwards from the last block to just above StartCHDU and looks only at stamp
            // blocks whose type is listed, or any type when the list is null. Each stamp is parsed
            // and its external id compared, and the first match returns the message containing
            // that stamp. After a parsed stamp that does not match, its block number is subtracted
            // in addition to the loop's own step.
            for (long i = GetUsedBlockCount() - 1; i > GetChduState().StartCHDU; i--)
            {
                ChduBlockIndex bIndex = ReadBlockIndex(i);

                if (bIndex.IsStampMessage == true)
                {
                    if (messageTypes == null ||
                        Array.Exists(messageTypes, type => type == bIndex.MessageType))
                    {
                        byte[] stampBytes = ReadBlockData(i);
                        if (stampBytes != null)
                        {
                            MessageStamp messageStamp = MessageStamp.CreateMessageStamp(stampBytes);
                            if (messageStamp != null)
                            {
                                if (messageStamp.CompareExternalId(externalId) == true)
                                {
                                    return ReadMessage(i);
                                }

                                i -= bIndex.BlockNumber;
                            }
                        }
                    }
                }
            }
            return null;
        }

        public ChduMessage ReadMessage(int receiptNumber, int year, int month)
        {
            // Walks backwards from the last block to just above StartCHDU, stepping by each
            // block's number, or by 1 when the number is 0. Blocks of the document login types are
            // parsed as stamps and must carry the requested receipt number, with the month and
            // year of LastReceiptDate equal to the arguments. Null when none matches.
            for (long i = GetUsedBlockCount() - 1; i > GetChduState().StartCHDU;)
            {
                ChduBlockData newBlockData = ReadBlock(i);

                if (newBlockData.BlockIndex.MessageType == EMessageType.LoginDocumentSuccess || newBlockData.BlockIndex.MessageType == EMessageType.LoginDocumentFail)
                {
                    MessageStamp messageStamp = MessageStamp.CreateMessageStamp(newBlockData.Data);
                    if (messageStamp != null && messageStamp.ReceiptNumber == receiptNumber)
                    {
                        DateTime date = messageStamp.LastReceiptDate;
                        if (date.Month == month && messageStamp.LastReceiptDate.Year == year)
                        {
                            return this.ReadMessage(newBlockData.ID);
                        }
                    }
                }

                i -= newBlockData.BlockIndex.BlockNumber == 0 ? 1 : newBlockData.BlockIndex.BlockNumber;
            }

            return null;
        }

        /// <param name="types">Hladane typy</param>
        public ChduMessage ReadLastMessage(EMessageType[] types)
        {
            // Searches from the last used block and stops at the most recent StartCHDU.
            return ReadLastMessage(types, -1, EReadMessageMode.LastIfSuccess);
        }

        /// <param name="types">Hladane typy</param>
        /// <param name="mode">Aky mod vyhladavania</param>
        public ChduMessage ReadLastMessage(EMessageType[] types, EReadMessageMode mode)
        {
            return ReadLastMessage(types, -1, mode);
        }

        /// <summary>
        /// Finds the latest message of the listed types at or below block. A single type with
        /// EnableQuickFind uses the stamp-following search. If none is found, 4002 lists the type
        /// numbers. LastSuccess first reads strictly (LastIfSuccess), and on damage (4010) searches
        /// again from the block below the damaged start, repeating until an intact message is read
        /// or none is left.
        /// </summary>
        private ChduMessage ReadLastMessage(EMessageType[] types, long block, EReadMessageMode mode)
        {
            long index = -1;
            if (EnableQuickFind && types != null && types.Length == 1)
            {
                index = FindLastBlockQuick(types[0], block, true);
            }
            else
            {
                index = FindLastBlock(types, block, true);
            }

            if (index == -1)
            {
                StringBuilder pole = new StringBuilder();
                foreach (EMessageType type in types)
                {
                    pole.Append((int)type + ResourceDecoder.Lookup(1840681705));
                }
                // Drops the last character of the joined list, the separator appended after the
                // final type number.
                pole.Remove(pole.Length - 1, 1);

                throw new TaxisDrvException(4002, string.Format(ResourceDecoder.Lookup(1840677109), pole.ToString()));
            }

            try
            {
                if (mode == EReadMessageMode.LastSuccess)
                {
                    return ReadMessage(index, EReadMessageMode.LastIfSuccess);
                }
                return ReadMessage(index, mode);
            }
            catch (TaxisDrvException ex)
            {
                if (ex.ErrorCode == 4010 && mode == EReadMessageMode.LastSuccess)
                {
                    return ReadLastMessage(types, index - 1, mode);
                }
                throw ex;
            }
        }

        /// <summary>
        /// Reads the last message on the device from its first block forward. Unlike ReadMessage,
        /// any change of type, including service blocks, ends the read without adding that block,
        /// and no exception is raised. RestoreFromBackup uses this to recover receipt data from a
        /// damaged last message.
        /// </summary>
        private ChduMessage ReadLastMessage()
        {
            long startBlock = FindLastBlock(-1);
            if (startBlock == -1)
            {
                throw new TaxisDrvException(4002, string.Format(ResourceDecoder.Lookup(1840677164)));
            }
            ChduMessage result = null;
            bool work = false;

            long recordBlockId = startBlock;
            long globalUsedBlockCount = GetUsedBlockCount();

            while (!work && startBlock < globalUsedBlockCount)
            {
                ChduBlockData newBlockData = ReadBlock(startBlock);
                if (result == null)
                {
                    result = new ChduMessage(startBlock, newBlockData.BlockIndex);
                }
                if (newBlockData.BlockIndex.IsStampMessage || (
                    newBlockData.BlockIndex.IsStartMessage &&
                    recordBlockId != startBlock &&
                    newBlockData.BlockIndex.MessageType != EMessageType.ServiceMessage))
                {
                    //pracovny blok alebo nova sprava => nacitavame spravu
                    work = true;
                }

                if (newBlockData.BlockIndex.MessageType != result.StartBlockIndex.MessageType)
                {
                    work = true;
                    break;
                }

                result.AddBlock(newBlockData);

                startBlock++;
                result.BlockCount++;
            }

            return result;
        }

        public string ReadMessage(EMessageType type)
        {
            return ReadMessage(type, EMessagePart.Request);
        }

        /// <summary>
        /// Authentication and identification data come from the cached ids when known; other types,
        /// or unknown ids, are searched for above the last StartCHDU. Request, response and print
        /// parts return text, and any other part gives null.
        /// </summary>
        public string ReadMessage(EMessageType type, EMessagePart part)
        {
            long block = -1;
            if (type == EMessageType.AuthData)
            {
                block = GetChduState().AutentificationID;
            }
            else if (type == EMessageType.IdentityData)
            {
                block = GetChduState().IdentificationID;
            }

            if (block == -1)
            {
                block = FindLastBlock(type, true);
            }
            if (block == -1)
            {
                throw new TaxisDrvException(4002, string.Format(ResourceDecoder.Lookup(1840677109), type.ToString()));
            }
            ChduMessage message = ReadMessage(block);
            if (part == EMessagePart.Request)
            {
                return message.Request;
            }
            else if (part == EMessagePart.Response)
            {
                return message.Response;
            }
            else if (part == EMessagePart.Print)
            {
                return message.PrintMessage;
            }
            return null;
        }

        /// <summary>
        /// Null when no message of that type exists since the last StartCHDU; otherwise the stamp
        /// of the latest one.
        /// </summary>
        public MessageStamp ReadMessageStamp(EMessageType type)
        {
            long block = FindLastBlock(type, true);
            if (block == -1)
            {
                return null;
            }
            ChduMessage message = ReadMessage(block);
            return message.Stamp;
        }

        /// <summary>
        /// Scans forward from blockId (-1 = last block) to the first stamp block and parses it.
        /// Example: blockId 100 with the stamp at 104 reads indexes 100 to 104. Null when no stamp
        /// follows.
        /// </summary>
        public MessageStamp ReadMessageStamp(long blockId)
        {
            long count = GetUsedBlockCount();
            if (blockId == -1)
            {
                blockId = count - 1;
            }
            while (blockId < count)
            {
                ChduBlockIndex bIndex = ReadBlockIndex(blockId);
                if (bIndex.IsStampMessage)
                {
                    ChduBlockData cd = ReadBlock(blockId);
                    return MessageStamp.CreateMessageStamp(cd.Data);
                }
                blockId++;
            }
            return null;
        }

        public byte[] ReadMessageBytes(EMessageType type)
        {
            return ReadMessageBytes(type, EMessagePart.Request);
        }

        /// <summary>
        /// Like ReadMessage(type, part) but returns raw bytes, searches even for authentication and
        /// identification, and gives null instead of an error when the type is missing.
        /// </summary>
        public byte[] ReadMessageBytes(EMessageType type, EMessagePart part)
        {
            long block = FindLastBlock(type, true);
            if (block == -1)
            {
                return null;
            }

            ChduMessage message = ReadMessage(block);
            if (part == EMessagePart.Request)
            {
                return message.RequestData.ToArray();
            }
            else if (part == EMessagePart.Response)
            {
                return message.ResponseData.ToArray();
            }
            else if (part == EMessagePart.Print)
            {
                return message.PrintMessageData.ToArray();
            }
            return null;
        }

        /// <summary>
        /// Uses the last fail block id from the state and returns null when there is none (-1).
        /// </summary>
        public ChduMessage ReadLastFailMessage()
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677191));
            if (GetChduState().LastFailBlock != -1)
            {
                ChduMessage result = ReadMessage(GetChduState().LastFailBlock);
                TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677246));
                return result;
            }
            return null;
        }

        /// <summary>
        /// Walks backwards from index to the nearest stamp block that parses. Stamps that fail to
        /// parse are traced and skipped, and any device error stops the walk with null.
        /// </summary>
        private MessageStamp ReadLastMessageStamp(long index)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677271));
            try
            {
                while (index >= 0)
                {
                    ChduBlockData chduData = ReadBlock(index);
                    if (chduData.BlockIndex.IsStampMessage)
                    {
                        try
                        {
                            MessageStamp result = MessageStamp.CreateMessageStamp(chduData.Data);
                            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677327));
                            return result;
                        }
                        catch (Exception)
                        {
                            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677353));
                        }
                    }
                    index--;
                }
            }
            catch (Exception)
            {
                TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840677353));
                return null;
            }
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840678401));
            return null;
        }


        /// <summary>
        /// Both -1 and long.MaxValue mean "start at the last used block"; the walk goes backwards
        /// to the nearest stamp block, and any error gives null.
        /// </summary>
        public MessageStampBlock ReadStampBlock(long startIndex)
        {
            if (startIndex == -1)
            {
                startIndex = GetUsedBlockCount() - 1;
            }
            else if (startIndex == Int64.MaxValue)
            {
                startIndex = GetUsedBlockCount() - 1;
            }
            try
            {
                while (startIndex >= 0)
                {
                    ChduBlockData chduData = ReadBlock(startIndex);
                    if (chduData.BlockIndex.IsStampMessage)
                    {
                        return new MessageStampBlock(chduData);
                    }
                    startIndex--;
                }
            }
            catch (Exception)
            {
                return null;
            }
            return null;
        }

        #region Backup/Repair

        /// <summary>
        /// Enabled only when a restore mode and a restore path exist: it proves that the restore
        /// folder is writable by creating and deleting a one-byte temporary file, and raises 4017
        /// with the system message otherwise.
        /// </summary>
        private void CheckAutoInvalidStamp()
        {
            if (restoreMode != EAllowRepairChdu.None && !string.IsNullOrEmpty(restoreFile))
            {
                string nameTemp = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(restoreFile), ResourceDecoder.Lookup(1840678453));
                try
                {
                    using (FileStream fs = File.Create(nameTemp))
                    {
                        fs.WriteByte(0x1B);
                    }
                    File.Delete(nameTemp);

                }
                catch (Exception ex)
                {
                    throw new TaxisDrvException(4017, ResourceDecoder.Lookup(1840678493) + Environment.NewLine + ex.Message);
                }
            }
        }

        /// <summary>
        /// Before a message is written to the device, a copy is written into the restore file
        /// through a second ChduDriver over a TaxISFilePort. If anything fails, the restore file is
        /// deleted so a partial copy is never replayed. While this file exists, the next
        /// ValidateCHDU replays it onto the device.
        /// </summary>
        private void CreateBackup(ChduMessage message, bool print, bool outValid)
        {
            if (restoreMode == EAllowRepairChdu.None)
            {
                return;
            }

            // outValid first validates the device, which can replay a restore file that is still
            // pending before it is overwritten.
            if (outValid)
            {
                ValidateCHDU(false);
            }
            try
            {
                TaxISFilePort port = new TaxISFilePort(GetSerialNumberAsLong()) { PortName = restoreFile };
                ChduDriver backupDriver = new ChduDriver(port, string.Empty);
                backupDriver.Initialize(false);
                backupDriver.WriteMessage(message, print);
                backupDriver.StopDevice();
            }
            catch (Exception)
            {
                try
                {
                    if (System.IO.File.Exists(restoreFile))
                    {
                        System.IO.File.Delete(restoreFile);
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// Called after the stamp has been written, or after a replay; errors while deleting are
        /// ignored.
        /// </summary>
        private void DeleteBackup()
        {
            if (restoreMode == EAllowRepairChdu.None)
            {
                return;
            }
            try
            {
                if (File.Exists(restoreFile))
                {
                    File.Delete(restoreFile);
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Replays the restore file onto the device. It starts at the first block of the device's
        /// last message and at the file's first block index, and compares block by block. While
        /// blocks are identical both sides advance without writing; from the first difference on,
        /// every remaining block is written. Each stamp is re-serialized with block ids recomputed
        /// for its new position, the state is updated, and the replayed blocks are removed from the
        /// file. Returns true and deletes the restore file at the end.
        /// </summary>
        private bool RestoreBackup(ChduDriver source)
        {
            long sourceBlock;
            ChduBlockData sourceBlockData;
            MessageStamp sourceMessageStamp;

            //Pocet blokov v zdroji
            long sourceCount = source.GetUsedBlockCount();
            sourceBlock = ((TaxISFilePort)source.Port).GetFirstBlockIndex();

            if (sourceCount != -1)
            {
                bool work;
                ChduMessage lastMessage = null;

                long actualCount = GetUsedBlockCount();
                long newBlockId = FindLastBlock(actualCount - 1);

                long targetBlock = newBlockId;
                work = false;

                while (sourceBlock < sourceCount)
                {
                    // The first message in the file supplies the message type that SetChduInfo
                    // uses when re-serializing stamps.
                    if (sourceBlock == 0)
                    {
                        lastMessage = source.ReadMessage(sourceBlock);
                    }

                    sourceMessageStamp = null;

                    sourceBlockData = source.ReadBlock(sourceBlock);
                    ChduBlockData backupTargetBlock = null;

                    if (!work && targetBlock < actualCount)
                    {
                        backupTargetBlock = ReadBlock(targetBlock);
                    }

                    if (work || !sourceBlockData.Equals(backupTargetBlock))
                    {
                        work = true;

                        ChduBlockIndex targetBlockIndex = sourceBlockData.BlockIndex;
                        // Stamp blocks are parsed and written from the re-serialized stamp, so the
                        // ids and hash match the position where the message lands on the device.
                        if (targetBlockIndex.IsStampMessage)
                        {
                            sourceMessageStamp = MessageStamp.CreateMessageStamp(sourceBlockData.Data);
                            if (sourceMessageStamp != null)
                            {
                                sourceBlockData = new ChduBlockData(sourceBlockData.ID, sourceBlockData.BlockIndex,
                                    sourceMessageStamp.ToBytes());
                                // newBlockId is the first block of the device's last message,
                                // which is where the replayed message starts.
                                SetChduInfo(sourceMessageStamp, newBlockId, lastMessage.StartBlockIndex.MessageType);
                            }
                        }
                        List<byte> localData = sourceBlockData.Data.ToList<byte>();
                        WriteBytes(ref targetBlockIndex, localData, sourceBlockData.BlockIndex.IsPrinted);
                        if (sourceMessageStamp != null)
                        {
                            SetChduInfo(sourceMessageStamp, targetBlockIndex.MessageType);
                            (source.Port as TaxISFilePort).DeleteBlocks(0, sourceBlock);
                            sourceBlock = ((TaxISFilePort)source.Port).GetFirstBlockIndex() - 1;
                            sourceCount = source.GetUsedBlockCount();
                        }
                    }
                    sourceBlock++;
                    targetBlock++;
                }
            }

            DeleteBackup();
            return true;
        }

        /// <summary>
        /// Checks that the device's last block is a stamp. With restore mode Always and a restore
        /// file present, a replay is attempted anyway, and identical blocks are skipped during it.
        /// Otherwise RestoreFromBackup handles the missing stamp.
        /// </summary>
        private bool ValidateCHDU(bool validate)
        {
            long lastUsedBlockIndex = GetUsedBlockCount();
            // For an empty device the index of block 0 is read.
            if (lastUsedBlockIndex > 0)
            {
                lastUsedBlockIndex--;
            }
            ChduBlockIndex bIndex = ReadBlockIndex(lastUsedBlockIndex);

            if (bIndex.IsStampMessage && (restoreMode != EAllowRepairChdu.Always || !IsValidMessage()))
            {
                return true;
            }
            return RestoreFromBackup(bIndex, validate);
        }

        /// <summary>
        /// Extracts a value from a message text: it finds the marker formatted from part, skips 3
        /// plus the length of part characters, and returns the text up to the next end marker.
        /// Example: part "AB" found at position 10 yields a value starting at 15. Null when the
        /// marker is missing or the value is empty.
        /// </summary>
        private string GetPartFromErrorMessage(string text, string part)
        {
            int partIndex = text.IndexOf(string.Format(ResourceDecoder.Lookup(1840678582), part));

            if (partIndex >= 0)
            {
                partIndex = partIndex + 3 + part.Length;
                int partEndIndex = text.IndexOf(ResourceDecoder.Lookup(1840678601), partIndex);
                if (partEndIndex > partIndex)
                {
                    return text.Substring(partIndex, partEndIndex - partIndex);
                }
            }
            return null;
        }

        /// <summary>
        /// With restore enabled and a restore file present, a successful replay returns true; a
        /// failed replay also returns true unless validate was requested. With restore enabled but
        /// no file, validation is forced. Validation recovers the receipt number and date from a
        /// damaged login message and, if the last block is not a stamp, writes a FailBlock service
        /// message. Returns false only when restore is off and validate is false.
        /// </summary>
        private bool RestoreFromBackup(ChduBlockIndex bIndex, bool validate)
        {
            if (restoreMode != EAllowRepairChdu.None)
            {
                if (IsValidMessage())
                {
                    if (RestoreBackup())
                    {
                        return true;
                    }
                    if (!validate)
                    {
                        return true;
                    }
                }
                else
                {
                    validate = true;
                }
            }

            if (validate)
            {
                // A null index means the caller had none, so the device's last block is read here.
                if (bIndex == null)
                {
                    long index = GetUsedBlockCount();
                    if (index > 0)
                    {
                        index--;
                    }
                    bIndex = ReadBlockIndex(index);
                }

                try
                {
                    if (bIndex != null)
                    {
                        // For a damaged document login, the last receipt number, and the date when
                        // it parses, are read from the request text so that numbering continues
                        // correctly after the failure.
                        if (bIndex.MessageType == EMessageType.LoginDocumentSuccess ||
                            bIndex.MessageType == EMessageType.LoginDocumentFail)
                        {
                            ChduMessage message = ReadLastMessage();
                            if (message != null)
                            {
                                string tmpString = GetPartFromErrorMessage(message.Request, ResourceDecoder.Lookup(1840678593));

                                int receiptNumber;
                                if (tmpString != null && Int32.TryParse(tmpString, out receiptNumber))
                                {
                                    DateTime lastReceiptDate = DateTime.MinValue;
                                    tmpString = GetPartFromErrorMessage(message.Request, ResourceDecoder.Lookup(1840678637));
                                    if (!string.IsNullOrEmpty(tmpString))
                                    {
                                        try
                                        {
                                            lastReceiptDate = global::TaxisDrv.WebClient.MessageUtils.getDatetimeFromNormalizedString(tmpString);
                                        }
                                        catch (System.Exception)
                                        {
                                        }
                                    }

                                    if (lastReceiptDate != DateTime.MinValue)
                                    {
                                        GetChduState().SetLastReceiptValue(receiptNumber, lastReceiptDate);
                                    }
                                    else
                                    {
                                        GetChduState().LastReceiptNumber = receiptNumber;
                                    }
                                }
                            }
                        }
                    }
                }
                catch (Exception)
                {
                }

                // The FailBlock service message gets a block number one higher than the damaged
                // block's, and the write supplies the missing stamp.
                if (!bIndex.IsStampMessage)
                {
                    // pridanie spravy o vadnom bloku
                    ServiceMessage message = new ServiceMessage(EServiceMessage.FailBlock, 0, string.Empty);
                    WriteBytes(new ChduBlockIndex(true, EMessageType.ServiceMessage, EMessagePart.Request, bIndex.BlockNumber + 1,
                        false), message.GetBytes(), false);
                    return true;
                }
                return true;
            }
            return false;
        }

        /// <summary>
        /// A restore file left on disk means a write was interrupted, because WriteMessage deletes
        /// it only after the stamp has been written.
        /// </summary>
        private bool IsValidMessage()
        {
            return (!string.IsNullOrEmpty(restoreFile) && System.IO.File.Exists(restoreFile));
        }

        /// <summary>
        /// Returns true when there is no restore file, since nothing needs restoring. Otherwise the
        /// file is opened through a second driver, its checksum is verified (4014 on mismatch) and
        /// it is replayed. Any failure gives false, and the backup driver is always stopped.
        /// </summary>
        private bool RestoreBackup()
        {
            if (!string.IsNullOrEmpty(restoreFile) && System.IO.File.Exists(restoreFile))
            {
                try
                {
                    TaxISFilePort port = new TaxISFilePort(GetSerialNumberAsLong()) { PortName = restoreFile };
                    ChduDriver backupDriver = new ChduDriver(port, string.Empty);
                    try
                    {
                        backupDriver.Initialize(false);
                        if (port.GetAktualCheckSum() == port.ReadCheckSum())
                        {
                            return RestoreBackup(backupDriver);
                        }
                        throw new TaxisDrvException(4014, ResourceDecoder.Lookup(1840678652));
                    }
                    finally
                    {
                        backupDriver.StopDevice();
                    }
                }
                catch (Exception)
                {
                    return false;
                }
            }
            return true;
        }

        /// <summary>
        /// Per-block journal files need both the CreateBackupFiles setting and a backup folder.
        /// </summary>
        private bool IsBackupEnabled()
        {
            return createBackupFiles && !string.IsNullOrEmpty(backupDirectory);
        }

        /// <summary>
        /// Appends each written block, with the device block id, index value and print flag, to a
        /// journal file in the backup folder. The name is formatted from the current time and the
        /// serial-derived number. Errors are ignored so a journal problem never blocks a device
        /// write.
        /// </summary>
        private void BackupWriteBlock(long chduId, long blockId, byte[] data, bool print)
        {
            if (IsBackupEnabled())
            {
                try
                {
                    long ctime = GetSerialNumberAsLong();
                    TaxISFilePort port = new TaxISFilePort(ctime)
                    {
                        PortName = System.IO.Path.Combine(backupDirectory, string.Format(ResourceDecoder.Lookup(1840678693), DateTime.Now, ctime))
                    };
                    port.Open();
                    port.DirtyWrite(chduId, blockId, data, print);
                    port.Close();
                }
                catch (Exception)
                {
                }
            }
        }
        #endregion


        /// <summary>
        /// On a hardware port, writes are permitted only when a connect command line was given,
        /// which only the internal settings constructor sets. chduValidation chooses between
        /// raising 4031 and returning false. Other ports always return true.
        /// </summary>
        private bool CheckAutoConnection(bool chduValidation)
        {
            if (Port.IsHardwarePort && string.IsNullOrEmpty(connectExecuteCommandLine))
            {
                if (chduValidation)
                {
                    throw new TaxisDrvException(4031, ResourceDecoder.Lookup(1840678731));
                }
                else
                {
                    return false;
                }
            }
            return true;

        }



        /// <summary>
        /// Reset is an initialization without clearing or a new DIC, preceded by a BeforeResetChdu
        /// service message carrying the given text.
        /// </summary>
        internal bool ResetChdu(string message)
        {
            return InitializeChdu(string.Empty, null, false, EServiceMessage.BeforeResetChdu, message);
        }

        /// <summary>
        /// Writes a new StartCHDU message. It needs write permission (4031), refuses a used device
        /// unless clearing was requested together with a DIC (4032), and needs valid current
        /// initialization data (4024). A null dic keeps the stored one and a different one raises
        /// 4034. An optional service message is written first. The new data is built from the
        /// serial number and the used-block count, and state is then reloaded from the last stamp.
        /// </summary>
        internal bool InitializeChdu(string message, string dic, bool clearChdu,
            EServiceMessage emsType, string validateMsg)
        {
            CheckAutoConnection(true);
            // Clearing is honoured only together with a DIC; otherwise it is dropped and the
            // used-device check applies.
            if (clearChdu && string.IsNullOrEmpty(dic))
            {
                clearChdu = false;
            }

            if (!clearChdu && IsUsed())
            {
                throw new TaxisDrvException(4032, ResourceDecoder.Lookup(1840678752));
            }
            InitializationDriverData data = ReadInitializationDriverData(GetChduState().StartCHDU);
            if (data == null)
            {
                throw new TaxisDrvException(4024, ResourceDecoder.Lookup(1840677941));
            }
            // The given DIC is applied only when initialization data already holds one; if the
            // stored DIC is empty, the new data keeps it empty.
            if (!string.IsNullOrEmpty(data.DIC))
            {
                if (dic == null)
                {
                    dic = data.DIC;
                }
                if (data.DIC != dic)
                {
                    throw new TaxisDrvException(4034, string.Format(ResourceDecoder.Lookup(1840678030), data.DIC, dic));
                }
                data.DIC = dic;
            }
            data.Message = message;

            // The preceding service message is written when a non-default type or a non-empty text
            // is given.
            if (emsType != default(EServiceMessage) || !string.IsNullOrEmpty(validateMsg))
            {
                ServiceMessage smsMessage = new ServiceMessage(emsType, 0, validateMsg);
                WriteServiceMessage(smsMessage);
            }

            data = data.BuildNextData(GetSerialNumber(), GetUsedBlockCount());


            // A fresh empty stamp is used instead of the state stamp, so the StartCHDU message
            // does not carry the previous totals.
            MessageStamp stamp = new MessageStamp();
            WriteBytes(EMessageType.StartCHDU, data.GetBytes(), stamp, false);

            // If reading back the stored stamp fails, the in-memory stamp filled during the write
            // is used instead.
            MessageStamp stamp1 = stamp;
            try
            {
                stamp1 = ReadLastMessageStamp(GetUsedBlockCount() - 1);
            }
            catch (System.Exception)
            {
            }

            SetChduInfo(stamp1, false);
            return true;
        }


        /// <summary>
        /// Splits one message part into blocks of BlockSize bytes. Each block is sent as a print or
        /// non-print write prefix, a 2-byte length, the 4 index bytes and the payload. The device
        /// replies with the id of the block written, which becomes LastTaxisBlock, and the first
        /// one becomes StartBlockID. Example: 1200 bytes with BlockSize 500 give blocks of 500, 500
        /// and 200. An empty part writes nothing.
        /// </summary>
        private ChduResultWriteBlock WriteBytes(ref ChduBlockIndex index, List<byte> messageBytes, bool print)
        {
            int iteration;
            List<byte> buffer;
            int start;
            int currSize;
            ChduResultWriteBlock result = new ChduResultWriteBlock(this.CachedSerialNumber());
            iteration = 0;
            start = 0;
            currSize = 0;

            // Ceiling division; for example 1001 bytes / 500 = 2.002, rounded up to 3 blocks.
            int loopMax = (int)Math.Ceiling((double)messageBytes.Count / (double)BlockSize);
            while (iteration < loopMax)
            {
                start = iteration * BlockSize;
                currSize = Math.Min(BlockSize, messageBytes.Count - start);

                buffer = new List<byte>();
                if (print)
                {
                    buffer.AddRange(Encoding.ASCII.GetBytes(ResourceDecoder.Lookup(1840683309)));
                }
                else
                {
                    buffer.AddRange(Encoding.ASCII.GetBytes(ResourceDecoder.Lookup(1840678229)));
                }
                buffer.AddRange(BConvert.LongToBytes(currSize, 2));
                buffer.AddRange(index.Bytes);
                buffer.AddRange(messageBytes.GetRange(start, currSize));

                List<byte> writeBytes = ExecuteCommand(buffer);
                GetChduState().LastTaxisBlock = BConvert.BytesToLong(writeBytes.GetRange(4, 4));

                if (iteration == 0)
                {
                    result.StartBlockID = GetChduState().LastTaxisBlock;
                }

                // The journal copy is written after the device accepted the block, using the id
                // the device reported.
                if (IsBackupEnabled())
                {
                    BackupWriteBlock(GetChduState().LastTaxisBlock, index.Value, messageBytes.GetRange(start, currSize).ToArray(), print);
                }

                iteration++;
                // After the first block of a message the start flag is cleared. The next block
                // number becomes 2 for normal messages, even when the first carried a receipt
                // number, and is simply incremented for service messages. Because index is passed
                // by reference, the next part continues the same numbering.
                if (index.IsStartMessage)
                {
                    index.IsStartMessage = false;
                    if (index.MessageType == EMessageType.ServiceMessage)
                    {
                        index.ID++;
                    }
                    else
                    {
                        index.ID = 2;
                    }
                }
                else
                {
                    index.ID++;
                }
            }
            result.Count = iteration;
            return result;
        }

        /// <summary>
        /// Unlock is applied before writing, so CheckLock in WriteMessage does not reject the
        /// unlock message itself. Lock is applied after writing, so the lock message still gets
        /// written.
        /// </summary>
        public ChduResultWriteBlock WriteServiceMessage(ServiceMessage msg, MessageStamp messageStamp)
        {
            if (msg.GetSMType() == EServiceMessage.UnlockChdu)
            {
                SetIsLockCHDU(ELockType.Unlock);
            }
            messageStamp.ServiceMessageType = msg.Type;
            ChduResultWriteBlock result = WriteBytes(EMessageType.ServiceMessage, msg.GetBytes(), messageStamp, false);
            if (msg.GetSMType() == EServiceMessage.LockChdu)
            {
                SetIsLockCHDU(ELockType.LockFS);
            }
            return result;
        }

        public ChduResultWriteBlock WriteServiceMessage(ServiceMessage msg)
        {
            if (msg.GetSMType() == EServiceMessage.UnlockChdu)
            {
                SetIsLockCHDU(ELockType.Unlock);
            }

            MessageStamp messageStamp = CreateMessageStamp();
            messageStamp.ServiceMessageType = msg.Type;
            // Stamp-version change messages are written with the Xml stamp format, and return at
            // once because they are neither lock nor unlock messages.
            if (msg.GetSMType() == EServiceMessage.ChangeStampVersion)
            {
                return WriteBytes(EMessageType.ServiceMessage, msg.GetBytes(), messageStamp, false,
                    EMessageStampType.Xml);
            }

            ChduResultWriteBlock result = WriteBytes(EMessageType.ServiceMessage, msg.GetBytes(), messageStamp, false);
            if (msg.GetSMType() == EServiceMessage.LockChdu)
            {
                SetIsLockCHDU(ELockType.LockFS);
            }
            return result;
        }

        /// <summary>
        /// The license is verified against the taxpayer DIC before anything is written; failure
        /// raises 4030 and leaves the device untouched.
        /// </summary>
        internal ChduResultWriteBlock WriteLicense(LicenseMessage message, string dicTaxpayer)
        {
            if (message.VerifyLicense(dicTaxpayer) == false)
            {
                throw new TaxisDrvException(4030, ResourceDecoder.Lookup(1840678252));
            }

            ChduResultWriteBlock result = WriteBytes(EMessageType.LicenseTaxIS, message.GetBytes(), false);
            return result;
        }

        public ChduResultWriteBlock WriteMessage(ChduMessage message, bool print)
        {
            return WriteMessage(message, print, null);
        }

        /// <summary>
        /// Writes a message in this order: write permission, lock check (except repair messages), a
        /// default stamp (empty for StartCHDU, state-based otherwise), optional connection check,
        /// and device validation for non-repair messages on hardware ports. Then come the
        /// restore-file copy, the parts in the order request, response, print and service, the
        /// stamp, and finally removal of the restore file. When write permission is refused,
        /// nothing is written and null is returned.
        /// </summary>
        private ChduResultWriteBlock WriteMessage(ChduMessage message, bool print, EMessageStampType? eStampType)
        {

            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840678286));
            if (!CheckAutoConnection(false))
            {
                return null;
            }

            if (message.StartBlockIndex.MessageType != EMessageType.RepairFailDocument &&
                message.StartBlockIndex.MessageType != EMessageType.RepairFailLocation)
            {
                CheckLock();
            }

            ChduResultWriteBlock result = new ChduResultWriteBlock(this.CachedSerialNumber());

            if (message != null && !message.IsEmpty())
            {
                MessageStamp messageStamp = message.Stamp;
                if (messageStamp == null)
                {
                    if (message.StartBlockIndex.MessageType == EMessageType.StartCHDU)
                    {
                        messageStamp = new MessageStamp();
                    }
                    else
                    {
                        messageStamp = this.CreateMessageStamp();
                    }

                    message.Stamp = messageStamp;
                }

                // Driver errors from these checks propagate as they are; any other exception first
                // saves the message to the restore file on hardware ports, so it can be replayed
                // later.
                try
                {
                    if (autoConnectMode == EAutoConnectMode.OnWriteMessage && Port.IsHardwarePort)
                    {
                        CheckConnection(true);
                    }
                    if (Port != null && this.Port.IsHardwarePort && message.IsRepairMessage() == false)
                    {
                        ValidateCHDU(false);
                    }
                }
                catch (TaxisDrvException)
                {
                    throw;
                }
                catch (System.Exception)
                {
                    if (this.Port != null && this.Port.IsHardwarePort)
                    {
                        CreateBackup(message, print, false);
                    }
                    throw;
                }


                // zapis bloku spravy
                try
                {
                    if (this.Port != null && this.Port.IsHardwarePort)
                    {
                        CreateBackup(message, print, false);
                    }
                    ChduBlockIndex index = new ChduBlockIndex(true, message.StartBlockIndex.MessageType,
                            EMessagePart.Request, 0, print);
                    // nastavenie indexu pre login
                    if (message.StartBlockIndex.MessageType == EMessageType.LoginDocumentFail
                        || message.StartBlockIndex.MessageType == EMessageType.LoginDocumentSuccess
                        || message.StartBlockIndex.MessageType == EMessageType.ReLoginDocumentFail
                        || message.StartBlockIndex.MessageType == EMessageType.RepairFailDocument)
                    {
                        index.ID = messageStamp.ReceiptNumber;
                    }
                    else
                    {
                        index.ID = 1;
                    }

                    if (message.RequestData.Count > 0)
                    {
                        index.MessagePart = EMessagePart.Request;
                        ChduResultWriteBlock.Join(ref result, WriteBytes(ref index, message.RequestData, print));
                    }

                    if (message.ResponseData.Count > 0)
                    {
                        index.MessagePart = EMessagePart.Response;
                        ChduResultWriteBlock.Join(ref result, WriteBytes(ref index, message.ResponseData, print));
                    }

                    if (message.PrintMessageData.Count > 0)
                    {
                        index.MessagePart = EMessagePart.Print;
                        ChduResultWriteBlock.Join(ref result, WriteBytes(ref index, message.PrintMessageData, print));
                    }

                    // Service data keeps the message part left by the previous part, because
                    // index.MessagePart is not changed before it.
                    if (message.ServiceMessageData.Count > 0)
                    {
                        ChduResultWriteBlock.Join(ref result, WriteBytes(ref index, message.ServiceMessageData, print));
                    }

                    // zmena informačných hodnôt na spracovanej správe
                    SetChduInfo(messageStamp, result.StartBlockID, message.StartBlockIndex.MessageType);


                    //zapis na koniec pecati spravy
                    index.MessagePart = EMessagePart.Stamp;
                    // The stamp block is never written with the print flag, and its serialized
                    // format follows eStampType (null = default).
                    ChduResultWriteBlock.Join(ref result, this.WriteBytes(ref index, messageStamp.SerializeAs(eStampType).ToList<byte>(), false));
                    // State takes the stamp's running values only after the stamp is on the
                    // device, so a failed stamp write leaves the cached state unchanged.
                    SetChduInfo(messageStamp, index.MessageType);

                    // The restore file is deleted only after the stamp is written; any exception
                    // above leaves it on disk for the next ValidateCHDU to replay.
                    if (this.Port != null && this.Port.IsHardwarePort)
                    {
                        DeleteBackup();
                    }
                }
                catch (TaxisDrvException ex)
                {
                    throw ex;
                }
                catch (System.Exception ex)
                {
                    throw ex;
                }
            }

            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840678288));
            return result;
        }

        /// <summary>
        /// Builds a text-part message starting at block -1 (not yet stored) and writes it through
        /// the public WriteMessage, so the default stamp format is used.
        /// </summary>
        internal ChduResultWriteBlock WriteMessageParts(EMessageType type, string request, string response,
            string printMessage, MessageStamp stamp, bool print)
        {
            TaxisDrv.TraceInfo(ResourceDecoder.Lookup(1840678324) + type.ToString());
            ChduMessage message = new ChduMessage(-1, new ChduBlockIndex(true, type, EMessagePart.Request, 0, print));
            message.Request = request;
            message.Response = response;
            message.PrintMessage = printMessage;
            message.Stamp = stamp;

            return WriteMessage(message, print);
        }

        public ChduResultWriteBlock WriteBytes(EMessageType type, byte[] bytes, bool print)
        {
            return WriteBytes(type, bytes, (MessageStamp)null, print);
        }

        public ChduResultWriteBlock WriteBytes(EMessageType type, byte[] bytes, MessageStamp messageStamp, bool print)
        {
            return WriteBytes(type, bytes, messageStamp, print, default(EMessageStampType?));
        }

        /// <summary>
        /// All byte-level overloads wrap the bytes as the request part of a new message; a null
        /// stamp lets WriteMessage choose the default stamp.
        /// </summary>
        private ChduResultWriteBlock WriteBytes(EMessageType type, byte[] bytes, MessageStamp messageStamp, bool print, EMessageStampType? emsStampType)
        {
            ChduMessage message = new ChduMessage(-1, new ChduBlockIndex(true, type, EMessagePart.Request, 0, print));
            message.AddBlockData(EMessagePart.Request, bytes);
            if (messageStamp != null)
            {
                message.Stamp = messageStamp;
            }
            return WriteMessage(message, print, emsStampType);
        }

        /// <summary>
        /// Keeps the caller's start index, including its block number and flags, which
        /// RestoreFromBackup uses to number its FailBlock service message.
        /// </summary>
        private ChduResultWriteBlock WriteBytes(ChduBlockIndex index, byte[] bytes, bool print)
        {
            ChduMessage message = new ChduMessage(-1, index);
            message.AddBlockData(EMessagePart.Request, bytes);
            return WriteMessage(message, print);
        }

        /// <summary>
        /// The message is new, so its stamp is always created from state here before the correction
        /// message adjusts it by reference.
        /// </summary>
        public ChduResultWriteBlock WriteCorrectMessage(CorrectMessage msg, bool print)
        {
            EMessageType messageType = msg.GetMessageType();
            ChduMessage message = new ChduMessage(-1, new ChduBlockIndex(true, messageType, EMessagePart.Request, 0, print));
            message.AddBlockData(EMessagePart.Request, msg.GetBytes());

            //nastavenie poslednej pecati spravy
            if (message.Stamp == null)
            {
                message.Stamp = this.CreateMessageStamp();
            }
            MessageStamp stamp = message.Stamp;
            msg.CorrectStamp(ref stamp);
            message.Stamp = stamp;

            return WriteMessage(message, print);
        }

        /// <summary>
        /// Request-only messages are always written with the print flag set.
        /// </summary>
        internal void WriteRequest(EMessageType type, string message, MessageStamp stamp)
        {
            WriteMessageParts(type, message, null, null, stamp, true);
        }

        /// <summary>
        /// Reads every message from StartCHDU to the end, adding those that pass the filter (all
        /// when there is no filter). The walk moves by each message's BlockCount; a message that
        /// cannot be read moves it by one block. Example: with StartCHDU -1, the first read raises
        /// 4018, which is caught, and the walk continues at block 0.
        /// </summary>
        public List<ChduMessage> GetMessages(IChduFilter filter)
        {
            List<ChduMessage> messages = new List<ChduMessage>();

            long global_last_block = GetUsedBlockCount();
            long localpath;
            long i;
            ChduMessage message;

            localpath = GetChduState().StartCHDU;
            i = localpath;
            while (i < global_last_block)
            {
                try
                {
                    message = ReadMessage(i);
                    if (filter == null || filter.IsFilterSuccess(message))
                    {
                        messages.Add(message);
                    }
                    if (message.BlockCount > 0)
                    {
                        i += message.BlockCount;
                    }
                    else
                    {
                        i++;
                    }
                }
                catch (TaxisDrvException)
                {
                    i++;
                }
            }

            return messages;
        }

        /// <summary>
        /// Dumps raw blocks from StartCHDU, or from block 0, to the file. Bytes mode writes header
        /// strings through BinaryWriter, which prefixes each string with its length, followed by
        /// the raw block data. The text modes write one or more lines per block. A progress
        /// callback runs after every block with the message count set to -1.
        /// </summary>
        public void ExportBlocks(string fileName, EChduSaveOptionsMode mode, string separator, bool startChdu,
            ChangeExportingChduState changeExporting)
        {
            FileStream saveStream = new FileStream(fileName, FileMode.Create, FileAccess.Write);
            try
            {
                long localBlockCount, pos;

                pos = GetUsedBlockCount();

                long from = startChdu ? this.GetChduState().StartCHDU : 0;
                localBlockCount = from;
                if (mode == EChduSaveOptionsMode.Bytes)
                {
                    var sw = new BinaryWriter(saveStream);
                    try
                    {
                        while (localBlockCount < pos)
                        {
                            ChduBlockData blockData = ReadBlock(localBlockCount);
                            sw.Write(string.Format(ResourceDecoder.Lookup(1840678366), ResourceDecoder.Lookup(1840678355).PadLeft(50, '*')));
                            sw.Write(string.Format(ResourceDecoder.Lookup(1840678379), localBlockCount));
                            sw.Write(string.Format(ResourceDecoder.Lookup(1840678388), BConvert.BytesToSaveOptionMode(blockData.BlockIndex.Bytes, separator, EChduSaveOptionsMode.Hex)));

                            sw.Write(blockData.Data);
                            sw.Write(Environment.NewLine);

                            localBlockCount++;

                            if (changeExporting != null)
                            {
                                changeExporting.ChangeState(new ExportingChduEventArgs
                                {
                                    Possition = localBlockCount,
                                    Length = pos,
                                    ExportedBlocks = localBlockCount - from,
                                    ExportedMessages = -1
                                });
                            }
                        }
                    }
                    finally
                    {
                        sw.Dispose();
                    }
                    return;
                }

                var stW = new StreamWriter(saveStream);
                try
                {
                    while (localBlockCount < pos)
                    {
                        ChduBlockData blockData = ReadBlock(localBlockCount);
                        if (mode == EChduSaveOptionsMode.Binary || mode == EChduSaveOptionsMode.Decimal ||
                            mode == EChduSaveOptionsMode.Normal)
                        {
                            stW.Write(localBlockCount);
                            stW.Write(separator);
                            stW.Write(BConvert.BytesToSaveOptionMode(blockData.BlockIndex.Bytes, separator, mode));
                            stW.WriteLine(BConvert.BytesToSaveOptionMode(blockData.Data, separator, mode));
                        }
                        else if (mode == EChduSaveOptionsMode.Text)
                        {
                            stW.Write(localBlockCount);
                            stW.Write(separator);
                            stW.Write(BConvert.BytesToSaveOptionMode(blockData.BlockIndex.Bytes, separator,
                                EChduSaveOptionsMode.Hex));
                            stW.WriteLine(BConvert.BytesToSaveOptionMode(blockData.Data, separator, mode));
                        }
                        else if (mode == EChduSaveOptionsMode.SepareText)
                        {
                            stW.WriteLine(ResourceDecoder.Lookup(1840678355).PadLeft(50, '*'));
                            // The looked-up format string is passed to WriteLine together with the
                            // arguments, and WriteLine's format overload fills in the block id,
                            // message type, part and index id.
                            stW.WriteLine(string.Format(ResourceDecoder.Lookup(1840679427)), localBlockCount, (int)blockData.BlockIndex.MessageType, blockData.BlockIndex.MessageType, (int)blockData.BlockIndex.MessagePart, blockData.BlockIndex.ID);

                            stW.WriteLine(
                                string.Format(ResourceDecoder.Lookup(1840679556), BConvert.BytesToString(blockData.Data)));
                        }

                        localBlockCount++;

                        if (changeExporting != null)
                        {
                            changeExporting.ChangeState(new ExportingChduEventArgs
                            {
                                Possition = localBlockCount,
                                Length = pos,
                                ExportedBlocks = localBlockCount - from,
                                ExportedMessages = -1
                            });
                        }
                    }
                }
                finally
                {
                    stW.Dispose();
                }
            }
            finally
            {
                saveStream.Dispose();
            }
        }

        /// <summary>
        /// Writes a readable report message by message: a header with the start block, type, and
        /// stamp date and receipt number when a stamp exists, followed by each non-empty part.
        /// Unreadable messages are dumped as a raw block when no filter is active, and the walk
        /// moves on by one block. Returns block and message counts with the file name.
        /// </summary>
        private Exportstate SaveMessages(string fileName, IChduFilter filter, bool startChdu,
            ChangeExportingChduState changeExporting)
        {
            FileStream saveStream = new FileStream(fileName, FileMode.Create, FileAccess.Write);
            long localBlockCount = 0, localMessageCount = 0;
            try
            {
                StreamWriter stW = new StreamWriter(saveStream);
                try
                {
                    long global_last_block = GetUsedBlockCount();

                    long blockId = startChdu ? GetChduState().StartCHDU : 0;
                    ChduMessage lastMessage;
                    while (blockId < global_last_block)
                    {
                        try
                        {
                            lastMessage = ReadMessage(blockId);
                            if (filter == null || filter.IsFilterSuccess(lastMessage))
                            {
                                stW.WriteLine(string.Empty);
                                stW.WriteLine(ResourceDecoder.Lookup(1840679573).PadLeft(50, '-'));
                                if (lastMessage.Stamp == null)
                                {
                                    stW.WriteLine(string.Format(ResourceDecoder.Lookup(1840679597),
                                        lastMessage.StartBlockID,
                                        (int)lastMessage.StartBlockIndex.MessageType,
                                        ResourceDecoder.Lookup(1840679626),
                                        ResourceDecoder.Lookup(1840679641)));
                                }
                                else
                                {
                                    stW.WriteLine(string.Format(ResourceDecoder.Lookup(1840679654),
                                        lastMessage.StartBlockID,
                                        (int)lastMessage.StartBlockIndex.MessageType,
                                        lastMessage.Stamp.Date,
                                        lastMessage.Stamp.ReceiptNumber > 0
                                            ? ResourceDecoder.Lookup(1840679727) + lastMessage.Stamp.ReceiptNumber
                                            : string.Empty));
                                }

                                if (lastMessage.RequestData.Count > 0)
                                {
                                    stW.WriteLine(ResourceDecoder.Lookup(1840679743));
                                    stW.WriteLine(lastMessage.Request);
                                }
                                if (lastMessage.ResponseData.Count > 0)
                                {
                                    stW.WriteLine(ResourceDecoder.Lookup(1840679728));
                                    stW.WriteLine(lastMessage.Response);
                                }
                                if (lastMessage.PrintMessageData.Count > 0)
                                {
                                    stW.WriteLine(ResourceDecoder.Lookup(1840679744));
                                    stW.WriteLine(lastMessage.PrintMessage);
                                }
                                if (lastMessage.ServiceMessageData.Count > 0)
                                {
                                    stW.WriteLine(ResourceDecoder.Lookup(1840679763));
                                    stW.WriteLine(lastMessage.ServiceMessage);
                                }
                                if (lastMessage.StampData.Count > 0)
                                {
                                    stW.WriteLine(ResourceDecoder.Lookup(1840679780));
                                    stW.WriteLine(BConvert.BytesToString(lastMessage.StampData));
                                }
                            }

                            if (changeExporting != null)
                            {
                                changeExporting.ChangeState(new ExportingChduEventArgs
                                {
                                    Possition = blockId,
                                    Length = global_last_block,
                                    ExportedBlocks = localBlockCount,
                                    ExportedMessages = localMessageCount
                                });
                            }

                            // Reading advances by the message's block count; counts include every
                            // message read, not only those that passed the filter.
                            if (lastMessage.BlockCount > 0)
                            {
                                blockId += lastMessage.BlockCount;
                            }
                            else
                            {
                                blockId++;
                            }

                            localMessageCount++;
                            localBlockCount += lastMessage.BlockCount;
                        }
                        catch (System.Exception)
                        {
                            if (changeExporting != null)
                            {
                                changeExporting.ChangeState(new ExportingChduEventArgs
                                {
                                    Possition = blockId,
                                    Length = global_last_block,
                                    ExportedBlocks = localBlockCount,
                                    ExportedMessages = localMessageCount
                                });
                            }
                            if (filter == null || filter.IsEmpty())
                            {
                                ChduBlockData prireNex = ReadBlock(blockId);
                                stW.WriteLine(ResourceDecoder.Lookup(1840679799));
                                stW.WriteLine(string.Format(ResourceDecoder.Lookup(1840679824),
                                    (int)prireNex.BlockIndex.MessageType,
                                    prireNex.BlockIndex.MessageType,
                                    prireNex.BlockIndex.Value,
                                    blockId,
                                    prireNex.BlockIndex.ID));
                                stW.WriteLine(BConvert.BytesToString(prireNex.Data));
                            }
                            blockId++;
                        }
                    }
                }
                finally
                {
                    stW.Dispose();
                }
            }
            finally
            {
                saveStream.Dispose();
            }
            Exportstate state = new Exportstate();
            state.OK = true;
            state.BlockCount = localBlockCount;
            state.MessageCount = localMessageCount;
            state.FileName = fileName;
            return state;
        }

        /// <summary>
        /// Copies every used block into a new file-port image, replacing an existing file. A block
        /// that cannot be read is replaced by 500 zero bytes under its index, or under a zero index
        /// if even that fails. The message count stays 0.
        /// </summary>
        private Exportstate SaveMessagesBase(string fileName)
        {
            if (File.Exists(fileName))
            {
                File.Delete(fileName);
            }
            TaxISFilePort port = new TaxISFilePort(GetSerialNumberAsLong()) { PortName = fileName };
            ChduDriver exportDriver = new ChduDriver(port, string.Empty);
            exportDriver.Initialize(false);

            long global_last_block = GetUsedBlockCount();
            long localMessageCount = 0;

            for (int i = 0; i < global_last_block; i++)
            {
                ChduBlockData exportBlock = null;
                try
                {
                    exportBlock = ReadBlock(i);
                }
                catch (Exception)
                {
                    ChduBlockIndex exportBlockIndex = null;
                    try
                    {
                        exportBlockIndex = ReadBlockIndex(i);
                    }
                    catch (Exception)
                    {
                        exportBlockIndex = new ChduBlockIndex(0u, false);
                    }
                    exportBlock = new ChduBlockData(i, exportBlockIndex, new byte[500]);
                }
                ChduBlockIndex tmpBlockIndex = exportBlock.BlockIndex;
                exportDriver.WriteBytes(ref tmpBlockIndex, exportBlock.Data.ToList<byte>(), tmpBlockIndex.IsPrinted);
            }
            exportDriver.StopDevice();

            Exportstate state = new Exportstate();
            state.OK = true;
            state.BlockCount = global_last_block;
            state.MessageCount = localMessageCount;
            state.FileName = fileName;
            return state;
        }

        /// <summary>
        /// Builds a file-port image message by message. Blocks are buffered until a stamp block,
        /// and the whole message is written only if the filter accepts its first start block and
        /// its stamp. ChduFilterMessages block bounds narrow the scanned range on a clone, so the
        /// caller's filter is unchanged and the clone does not apply the bounds again. Without a
        /// filter, trailing blocks without a stamp are also written and the image is sized to the
        /// minimal block count.
        /// </summary>
        private Exportstate SaveMessagesBase(string fileName, IChduFilter filter, bool startChdu,
            long minimalExportBlockCount, ChangeExportingChduState changeExporting)
        {
            TaxISFilePort port = new TaxISFilePort(GetSerialNumberAsLong()) { PortName = fileName };
            ChduDriver exportDriver = new ChduDriver(port, string.Empty);
            exportDriver.Initialize(false);
            ChduBlockData startBlockData = null;

            IList<ChduBlockData> messageCache = new List<ChduBlockData>();
            long localBlockCount = 0, localMessageCount = 0;
            long begin = startChdu ? GetChduState().StartCHDU : 0;
            if (begin < 0)
            {
                begin = 0;
            }
            long global_last_block = GetUsedBlockCount();
            if (filter != null && !filter.IsEmpty())
            {
                ChduFilterMessages messageFilter;
                messageFilter = filter as ChduFilterMessages;
                if (messageFilter != null)
                {
                    // Cloning happens only when a bound is set, so resetting the bounds below
                    // never changes the caller's filter object.
                    if (messageFilter.StartBlockId > 0 || messageFilter.EndBlockId != Int64.MaxValue)
                    {
                        messageFilter = messageFilter.Clone() as ChduFilterMessages;
                        filter = messageFilter;
                    }
                    if (messageFilter.StartBlockId > 0)
                    {
                        begin = messageFilter.StartBlockId;
                        messageFilter.StartBlockId = 0;

                    }
                    // The end bound applies only when it is inside the device. Example: EndBlockId
                    // 999 on a device with 5000 used blocks scans up to block 999.
                    if (messageFilter.EndBlockId != Int64.MaxValue && (messageFilter.EndBlockId + 1) < global_last_block)
                    {
                        global_last_block = messageFilter.EndBlockId + 1;
                        messageFilter.EndBlockId = Int64.MaxValue;
                    }
                }
            }
            for (long blockId = begin; blockId < global_last_block; blockId++)
            {
                ChduBlockData blockData = ReadBlock(blockId);
                messageCache.Add(blockData);
                if (blockData.BlockIndex.IsStartMessage && startBlockData == null)
                {
                    startBlockData = blockData;
                }

                if (blockData.BlockIndex.IsStampMessage)
                {
                    if (filter == null || filter.IsEmpty() || filter.IsFilterSuccess(startBlockData, blockData))
                    {
                        localBlockCount += messageCache.Count;
                        localMessageCount++;
                        foreach (ChduBlockData cachedBlockData in messageCache)
                        {
                            // Blocks go straight to the file port with their original ids and
                            // index values; exportDriver only initializes and closes the image
                            // file.
                            port.DirtyWrite(cachedBlockData.ID, cachedBlockData.BlockIndex.Value,
                                cachedBlockData.Data, cachedBlockData.BlockIndex.IsPrinted);
                        }
                    }
                    messageCache.Clear();
                    startBlockData = null;
                }
                if (changeExporting != null)
                {
                    changeExporting.ChangeState(new ExportingChduEventArgs
                    {
                        Possition = blockId,
                        Length = global_last_block,
                        ExportedBlocks = localBlockCount,
                        ExportedMessages = localMessageCount
                    });
                }
            }

            if (filter == null || filter.IsEmpty())
            {
                if (messageCache.Count > 0)
                {
                    localBlockCount += messageCache.Count;
                    foreach (ChduBlockData cachedBlockData in messageCache)
                    {
                        port.DirtyWrite(cachedBlockData.ID, cachedBlockData.BlockIndex.Value,
                            cachedBlockData.Data, cachedBlockData.BlockIndex.IsPrinted);
                    }
                    messageCache.Clear();
                }
                // Sizing happens only for unfiltered exports; filtered images keep just the
                // accepted messages.
                port.SetSize(minimalExportBlockCount);
            }
            exportDriver.StopDevice();

            Exportstate state = new Exportstate();
            state.OK = true;
            state.BlockCount = localBlockCount;
            state.MessageCount = localMessageCount;
            return state;
        }

        /// <summary>
        /// File mode produces the text report, Chdu mode the file-port image; any other mode
        /// returns null.
        /// </summary>
        public Exportstate ExportCHDU(ChduExportSettings exportSettings)
        {
            if (exportSettings.ExportMode == EFilterMode.File)
            {
                return SaveMessages(exportSettings.FileName, exportSettings.Filter,
                    exportSettings.StartChdu, exportSettings.ChangeExporting);
            }
            if (exportSettings.ExportMode == EFilterMode.Chdu)
            {
                return SaveMessagesBase(exportSettings.FileName, exportSettings.Filter,
                    exportSettings.StartChdu, exportSettings.MinimalExportBlockCount,
                    exportSettings.ChangeExporting);
            }
            return null;
        }

    }
}
