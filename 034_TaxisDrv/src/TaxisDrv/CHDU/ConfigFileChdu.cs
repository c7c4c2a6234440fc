/*
 * Supplies serial-port, timeout, backup and restore settings for the CHDU driver on top of
 * ConfigFile's XML values. Values from ChduDriverSettings are kept as strings at construction.
 * When non-empty, they take precedence over the file for the port name, both read timeouts, the
 * backup flags, the backup path and the block warning. Most other getters read one file key and
 * parse it, returning a fixed or caller-supplied default when the text is missing or unparsable.
 * When the configured port is a marker value, and in GetPortName also when it is empty, the port
 * is found by matching serial device descriptions against a wildcard pattern.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.IO.Ports;

namespace TaxisDrv.CHDU
{

    public class ConfigFileChdu : ConfigFile
    {
        /// <summary>
        /// If prms is null, every override stays null and all getters read the file. A BlockWarning
        /// of zero or less is stored as empty, so GetBlockWarning falls back to the file.
        /// </summary>
        public ConfigFileChdu(string fileName, ChduDriverSettings prms)
            : base(fileName, true)
        {
            if (prms != null)
            {
                m_comPort = prms.PortName;
                m_comPortTimeout = prms.PortReadTimeOut;
                m_createBackupFiles = prms.CreateBackupFiles.ToString();
                m_createRestoreFile = prms.CreateRestoreFile.ToString();
                m_backupPath = prms.BackupPath;
                if (prms.BlockWarning > 0)
                    m_blockCount = prms.BlockWarning.ToString();
                else
                    m_blockCount = string.Empty;
            }
        }

        private string m_comPort, m_comPortTimeout, m_createBackupFiles, m_createRestoreFile, m_backupPath, m_blockCount;

        /// <summary>
        /// A '*' counts only at the start or end of the pattern. *USB* tests containment, *USB
        /// tests the end, USB* tests the start, and no star means equality under comparisonType. A
        /// star in the middle is compared literally.
        /// </summary>
        public bool LikeString(string input, string compareText, StringComparison comparisonType)
        {
            bool start = compareText.StartsWith("*");
            bool end = compareText.EndsWith("*");
            if (start)
                compareText = compareText.Substring(1);
            if (end)
                compareText = compareText.Substring(0, compareText.Length - 1);
            if (start && end)
                return (input.Contains(compareText));
            if (start)
                return (input.EndsWith(compareText, comparisonType));
            if (end)
                return (input.StartsWith(compareText, comparisonType));
            else
                return input.Equals(compareText, comparisonType);
        }

        /// <summary>
        /// This is the pattern LikeString matches device descriptions against; a built-in pattern
        /// is used when the file has none.
        /// </summary>
        public string GetPortDescription()
        {
            string valDef = GetValue(ResourceDecoder.Lookup(1840678917));
            if (string.IsNullOrEmpty(valDef))
                valDef = ResourceDecoder.Lookup(1840678988);
            return valDef;
        }

        /// <summary>
        /// Detection runs only when the file value equals the marker; an empty file value is
        /// returned as is. Detection returns the DeviceID of the first serial device whose
        /// description matches, or the marker itself if none does.
        /// </summary>
        public string GetOnlyPortName()
        {
            if (!string.IsNullOrEmpty(m_comPort))
                return m_comPort;
            string val = GetValue(ResourceDecoder.Lookup(1840679039));
            if (val.Equals(ResourceDecoder.Lookup(1840679085), StringComparison.CurrentCultureIgnoreCase))
            {
                string lDefPort = GetPortDescription();
                var ds = Devices.GetSerialDevices();

                foreach (var d in ds)
                {
                    if (LikeString(d.Description, lDefPort, StringComparison.CurrentCultureIgnoreCase))
                        return d.DeviceID;
                }
            }
            return val;
        }

        /// <summary>
        /// Works like GetOnlyPortName, except that an empty file value also triggers detection. So
        /// the marker or an empty string comes back only when no device matches.
        /// </summary>
        public string GetPortName()
        {
            if (!string.IsNullOrEmpty(m_comPort))
                return m_comPort;
            string val = GetValue(ResourceDecoder.Lookup(1840679039));
            if ((val.Equals(ResourceDecoder.Lookup(1840679085), StringComparison.CurrentCultureIgnoreCase) || string.IsNullOrEmpty(val)))
            {
                string lDefPort = GetPortDescription();
                var ds = Devices.GetSerialDevices();

                foreach (var d in ds)
                {
                    if (LikeString(d.Description, lDefPort, StringComparison.CurrentCultureIgnoreCase))
                        return d.DeviceID;
                }
            }
            return val;
        }

        /// <summary>
        /// Returns the configured port when it is set and is not the marker. Otherwise it returns
        /// every matching DeviceID joined with commas, for example COM3,COM7, or an empty string
        /// when nothing matches.
        /// </summary>
        public string GetPortNames()
        {
            if (!string.IsNullOrEmpty(m_comPort))
                return m_comPort;
            string val = GetValue(ResourceDecoder.Lookup(1840679039));
            if (!val.Equals(ResourceDecoder.Lookup(1840679085), StringComparison.CurrentCultureIgnoreCase) && !string.IsNullOrEmpty(val))
            {
                return val;
            }
            else
            {
                StringBuilder sb = new System.Text.StringBuilder();
                string lDefPort = GetPortDescription();
                var ds = Devices.GetSerialDevices();

                foreach (var d in ds)
                {
                    if (LikeString(d.Description, lDefPort, StringComparison.CurrentCultureIgnoreCase))
                        sb.Append(d.DeviceID + ",");
                }

                if (sb.Length > 0)
                    if (sb[sb.Length - 1] == ',')
                        sb.Remove(sb.Length - 1, 1);//remove trailing comma
                return sb.ToString();
            }
        }

        /// <summary>
        /// Returns 115200 when the key is missing or not an integer.
        /// </summary>
        public int GetBaudRate()
        {
            //Baud Rate
            string val = GetValue(ResourceDecoder.Lookup(1840679103));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return 115200;
            }
        }

        public StopBits GetStopBits()
        {
            //Stop Bits
            string val = GetValue(ResourceDecoder.Lookup(1840679149));
            return BConvert.ConvertToEnum<StopBits>(val, StopBits.One);
        }

        public Parity GetParity()
        {
            //Parity
            string val = GetValue(ResourceDecoder.Lookup(1840679195));
            return BConvert.ConvertToEnum<Parity>(val, Parity.None);
        }

        /// <summary>
        /// Returns 8 when the key is missing or not an integer.
        /// </summary>
        public int GetDataBits()
        {
            //Data Bits
            string val = GetValue(ResourceDecoder.Lookup(1840679243));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return 8;
            }
        }

        /// <summary>
        /// A timeout from the settings wins over the file; with neither present, or unparsable
        /// text, the result is 500.
        /// </summary>
        public int GetReadTimeout()
        {
            string val = m_comPortTimeout;
            if (string.IsNullOrEmpty(val))
                val = GetValue(ResourceDecoder.Lookup(1840679289));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return 500;
            }
        }
        /// <summary>
        /// Shares m_comPortTimeout with GetReadTimeout, so a timeout passed in the settings is
        /// returned here as well. Only the file key and the 5000 default differ.
        /// </summary>
        public int GetReadTimeoutPrint()
        {
            string val = m_comPortTimeout;
            if (string.IsNullOrEmpty(val))
                val = GetValue(ResourceDecoder.Lookup(1840679332));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return 5000;
            }
        }

        /// <summary>
        /// Returns -1 when the key is missing or not an integer; the printer baud rate and
        /// check-ready getters below follow the same rule.
        /// </summary>
        public int GetWriteTimeout()
        {
            //Write Timeout
            string val = GetValue(ResourceDecoder.Lookup(1840679402));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return -1;
            }
        }

        public int GetPrinterBaudRate()
        {
            //Baud Rate
            string val = GetValue(ResourceDecoder.Lookup(1840680468));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return -1;
            }
        }

        public int GetPrinterCheckReady()
        {
            //Check Ready
            string val = GetValue(ResourceDecoder.Lookup(1840680543));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return -1;
            }
        }

        /// <summary>
        /// Returns the caller's default when the key is missing or not an integer.
        /// </summary>
        public int GetBlockSize(int defaultValue)
        {
            string val = GetValue(ResourceDecoder.Lookup(1840680584));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return defaultValue;
            }

        }

        public int GetBlockWarning(int defaultValue)
        {
            string val = m_blockCount;
            if (string.IsNullOrEmpty(val))
                val = GetValue(ResourceDecoder.Lookup(1840680617));
            int intval;
            if (int.TryParse(val, out intval))
            {
                return intval;
            }
            else
            {
                return defaultValue;
            }
        }

        /// <summary>
        /// If both the settings and the file give nothing, defaultValue is returned. A non-empty
        /// path is returned without checking that it exists.
        /// </summary>
        public string GetBackupDirectory(string defaultValue)
        {
            string val = m_backupPath;
            if (string.IsNullOrEmpty(val))
                val = GetValue(ResourceDecoder.Lookup(1840680647));
            if (!string.IsNullOrEmpty(val))
            {
                return val;
            }
            else
            {
                return defaultValue;
            }
        }

        /// <summary>
        /// bool.TryParse accepts True or False in any letter case; any other text gives
        /// defaultValue.
        /// </summary>
        public bool GetAllowBackup(bool defaultValue)
        {
            string value = m_createBackupFiles;
            if (string.IsNullOrEmpty(value))
                value = GetValue(ResourceDecoder.Lookup(1840680674));
            bool temp;
            if (bool.TryParse(value, out temp))
            {
                return temp;
            }
            return defaultValue;
        }

        /// <summary>
        /// Accepts either a boolean or an enum name. True maps to OnlyPartMessage and false to
        /// None, while other non-empty text goes to BConvert.ConvertToEnum with defaultValue. The
        /// override holds the string form of CreateRestoreFile, so either form can arrive there.
        /// </summary>
        public EAllowRepairChdu GetAllowRestore(EAllowRepairChdu defaultValue)
        {
            string value = m_createRestoreFile;
            if (string.IsNullOrEmpty(value))
                value = GetValue(ResourceDecoder.Lookup(1840680705));
            bool temp;
            if (bool.TryParse(value, out temp))
            {
                if (temp)
                    return EAllowRepairChdu.OnlyPartMessage;
                else
                    return EAllowRepairChdu.None;
            }
            else
                if (!string.IsNullOrEmpty(value))
                    return BConvert.ConvertToEnum<EAllowRepairChdu>(value, defaultValue);

            return defaultValue;
        }

        /// <summary>
        /// Empty text returns defaultValue without calling the converter.
        /// </summary>
        public ESerialPortreadMode GetQuickReadChdu(ESerialPortreadMode defaultValue)
        {
            string value = GetValue(ResourceDecoder.Lookup(1840680767));
            if (!string.IsNullOrEmpty(value))
                return BConvert.ConvertToEnum<ESerialPortreadMode>(value, defaultValue);
            return defaultValue;
        }

        /// <summary>
        /// Reads only the file; the settings offer no override for this flag.
        /// </summary>
        public bool GetWriteInvalidHashStamp(bool defaultValue)
        {
            string value = GetValue(ResourceDecoder.Lookup(1840680797));
            bool temp;
            if (bool.TryParse(value, out temp))
                return temp;
            return defaultValue;
        }

    }
}
