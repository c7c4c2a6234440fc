using System.IO;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Holds every option the driver reads; the constructor fills each one, so a fresh instance is
    /// usable without a config file.
    /// </summary>
    public class ChduDriverSettings
    {
        /// <summary>
        /// The port is kept behind internal accessors so only code inside this assembly can attach
        /// or swap it.
        /// </summary>
        private ITaxISPort port;

        /// <summary>
        /// Configfile pro ChduDriver
        /// </summary>
        public string ConfigFile { get; set; }

        /// <summary>
        /// Jméno COM portu
        /// </summary>
        public string PortName { get; set; }

        /// <summary>
        /// Timeout pro jeden byte při příjmu dat
        /// </summary>
        public string PortReadTimeOut { get; set; }

        /// <summary>
        /// Cesta pro zálohování
        /// </summary>
        public string BackupPath { get; set; }

        /// <summary>
        /// Zda aplikace generuje zaznamová data po každém bloku
        /// </summary>
        public bool CreateBackupFiles { get; set; }

        /// <summary>
        /// Zda aplikace vytváří závěrečný soubor RWA
        /// </summary>
        public bool CreateRestoreFile { get; set; }

        /// <summary>
        /// Velikost bloku pro čtení ze zařízení.
        /// </summary>
        public int BlockSize { get; set; }

        /// <summary>
        /// Hledání problému s ČHDU. Za jak velký blok se čte nejvýše.
        /// </summary>
        public int BlockWarning { get; set; }

        /// <summary>
        /// Režim automatického připojení.
        /// </summary>
        public EAutoConnectMode AutoConnect { get; set; }

        /// <summary>
        /// Režím pro vytvoření restore souboru.
        /// </summary>
        public EAllowRepairChdu RestoreFileMode { get; set; }

        /// <summary>
        /// označkuje zaznamenaný blok jako chybný
        /// </summary>
        public bool WriteInvalidHashStamp { get; set; }

        /// <summary>
        /// jaké mám použít čtení dat ze sériového portu
        /// </summary>
        public ESerialPortreadMode PortReadMode { get; set; }

        /// <summary>
        /// jestli má být kontrolován příkaz při zpracování
        /// </summary>
        public bool CheckExecutingCommand { get; set; }

        /// <summary>
        /// jedná se mimorozsahový zápis ?
        /// </summary>
        public bool OutOfRangeIsEmpty { get; set; }

        /// <summary>
        /// má se testovat V sériové číslo v záhlaví ChduBlockIndex? 
        /// </summary>
        public bool CheckSerialNumber { get; set; }

        /// <summary>
        /// má dojít k reinicializaci zařízení a odpojení od zařízení po načtení dat z ChduDriveru (není potřeba) ?
        /// </summary>
        public bool AutoDisconnect { get; set; }

        /// <summary>
        /// jestli je potřeba testovat připojují zařízení a případně se připojit.
        /// </summary>
        public ECheckConnectionMode CheckConnectionMode { get; set; }

        /// <summary>
        /// příkaz pro udržení spojení se zařízením.
        /// </summary>
        public string ReconnectConnectionCommand { get; set; }

        /// <summary>
        /// timeout příkazu pro udržení spojení se zařízením.
        /// </summary>
        public int ReconnectConnectionCommandTimeout { get; set; }

        /// <summary>
        /// Čas v ms pro pozastavení mezi opakovanými pokusy.
        /// </summary>
        public int ReconnectConnectionCommandSleep { get; set; }

        public ChduDriverSettings()
        {
            // Starts with no port attached; one has to be set before anything reads from GetPort.
            SetPort(null);
            ConfigFile = string.Empty;
            PortName = string.Empty;
            PortReadTimeOut = string.Empty;
            // Backups default to the folder holding this assembly, taken from Assembly.Location at
            // construction time.
            BackupPath = Path.GetDirectoryName(GetType().Assembly.Location);
            CreateBackupFiles = true;
            CreateRestoreFile = true;
            // Reads from the device default to 500 units per block.
            BlockSize = 500;
            // Warning threshold on read size; with a 500 block size the default allows 60000
            // blocks before it is reached.
            BlockWarning = 30000000;
            AutoConnect = EAutoConnectMode.None;
            // Restore files default to always being created, matching CreateRestoreFile being
            // true.
            RestoreFileMode = EAllowRepairChdu.Always;
            WriteInvalidHashStamp = false;
            PortReadMode = ESerialPortreadMode.PerByte;
            CheckExecutingCommand = true;
            OutOfRangeIsEmpty = false;
            CheckSerialNumber = true;
            AutoDisconnect = false;
            // By default the connection check only asks whether the port is open, and no
            // keep-alive command is sent.
            CheckConnectionMode = ECheckConnectionMode.IsOpen;
            ReconnectConnectionCommand = string.Empty;
            // Keep-alive command timeout defaults to 1000, in the same unit as the sleep below,
            // which is milliseconds.
            ReconnectConnectionCommandTimeout = 1000;
            // Zero sleep means retries follow each other with no pause.
            ReconnectConnectionCommandSleep = 0;
        }

        /// <summary>
        /// Returns null until SetPort has been called with a port.
        /// </summary>
        internal ITaxISPort GetPort()
        {
            return port;
        }

        internal void SetPort(ITaxISPort b)
        {
            port = b;
        }
    }
}
