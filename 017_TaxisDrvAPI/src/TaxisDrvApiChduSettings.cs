/*
 * Configuration for a CHDU connection and its storage, with defaults applied by the constructor.
 * Backup files, the restore file, the executing-command check and the serial-number check are on
 * by default, and AutoDisconnect is off. ConfigFile, PortName, PortReadTimeout and BackupPath are
 * not touched by the constructor, so they start as null. No value is checked here, so any
 * validation happens wherever these settings are read.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisDrvApiChduSettings
    {
        public TaxisDrvApiChduSettings()
        {
            CreateBackupFiles = true;
            CreateRestoreFile = true;
            BlockWarning = 30000000;
            RepairChduMode = ERepairChduMode.AllMessage;
            CheckExecutingCommand = true;
            PortReadMode = ESerialPortreadMode.PerByte;
            CheckConnectionMode = ECheckConnectionMode.IsOpen;
            // Unlike the other string settings, this one starts as an empty string rather than
            // null.
            ReconnectConnectionCommand = String.Empty;
            ReconnectConnectionCommandTimeout = 1000;
            ReconnectConnectionCommandSleep = 0;
            CheckSerialNumber = true;
            AutoDisconnect = false;
        }

        private string configFile;
        public string ConfigFile
        {
            get { return configFile; }
            set { configFile = value; }
        }
        private string portName;
        public string PortName
        {
            get { return portName; }
            set { portName = value; }
        }

        /// <summary>
        /// Stored as text, so any conversion to a number happens outside this class.
        /// </summary>
        private string portReadTimeout; 
        public string PortReadTimeout
        {
            get { return portReadTimeout; }
            set { portReadTimeout = value; }
        }
        
        /// <summary>
        /// Null by default even though CreateBackupFiles defaults to true.
        /// </summary>
        private string backupPath;
        public string BackupPath
        {
            get { return backupPath; }
            set { backupPath = value; }
        }

        private bool createBackupFiles;
        public bool CreateBackupFiles
        {
            get { return createBackupFiles; }
            set { createBackupFiles = value; }
        }

        private bool createRestoreFile; 
        public bool CreateRestoreFile
        {
            get { return createRestoreFile; }
            set { createRestoreFile = value; }
        }

        private int blockWarning;
        public int BlockWarning
        {
            get { return blockWarning; }
            set { blockWarning = value; }
        }

        /// <summary>
        /// AutoConnect is the only enum setting the constructor leaves alone, so it starts at the
        /// enum's zero value.
        /// </summary>
        private EAutoConnectChduMode autoConnect;
        public EAutoConnectChduMode AutoConnect
        {
            get { return autoConnect; }
            set { autoConnect = value; }
        }

        private ERepairChduMode repairChduMode;
        public ERepairChduMode RepairChduMode
        {
            get { return repairChduMode; }
            set { repairChduMode = value; }
        }

        private bool checkExecutingCommand; 
        public bool CheckExecutingCommand 
        { 
            get { return checkExecutingCommand;}
            set { checkExecutingCommand = value; }
        }

        private bool checkSerialNumber;
        public bool CheckSerialNumber
        {
            get { return checkSerialNumber; }
            set { checkSerialNumber = value; }
        }

        private bool autoDisconnect;
        public bool AutoDisconnect
        {
            get { return autoDisconnect; }
            set { autoDisconnect = value; }
        }

        private ESerialPortreadMode portReadMode;
        public ESerialPortreadMode PortReadMode
        {
            get { return portReadMode; }
            set { portReadMode = value; }
        }

        private ECheckConnectionMode checkConnectionMode;
        public ECheckConnectionMode CheckConnectionMode
        {
            get { return checkConnectionMode; }
            set { checkConnectionMode = value; }
        }

        /// <summary>
        /// The command, its timeout and its sleep are independent settings. Changing one does not
        /// adjust the others.
        /// </summary>
        private string reconnectConnectionCommand;
        public string ReconnectConnectionCommand
        {
            get { return reconnectConnectionCommand; }
            set { reconnectConnectionCommand = value; }
        }

        private int reconnectConnectionCommandTimeout;
        public int ReconnectConnectionCommandTimeout
        {
            get { return reconnectConnectionCommandTimeout; }
            set { reconnectConnectionCommandTimeout = value; }
        }

        private int reconnectConnectionCommandSleep;
        public int ReconnectConnectionCommandSleep
        {
            get { return reconnectConnectionCommandSleep; }
            set { reconnectConnectionCommandSleep = value; }
        }
    }
}
