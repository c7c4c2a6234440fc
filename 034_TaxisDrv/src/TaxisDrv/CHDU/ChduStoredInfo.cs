using System;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// vrstva nad ChduStoredInfo, které dodává další informace o ČDPH
    /// </summary>
    public class ChduStoredInfo
    {
        /// <summary>
        /// Read-only view over the stored device state record; every property passes straight
        /// through to it except SerialNumber.
        /// </summary>
        private ChduStateRecord record;
        /// <summary>
        /// The driver supplies the serial number apart from the record, so it may differ from
        /// ExternalSerialNumber.
        /// </summary>
        private string serialNumber;

        /// <summary>
        /// Konsruktor
        /// </summary>
        /// <param name="storedInfo"></param>
        /// <param name="serialNumber">serial CDPH</param>
        internal ChduStoredInfo(ChduStateRecord storedInfo, string serialNumber)
        {
            // The record is not checked for null, so any property other than SerialNumber would
            // throw if it were null.
            record = storedInfo;
            SetSerialNumber(serialNumber);
        }

        /// <summary>
        /// Retourns the end of the last failblock data
        /// </summary>
        public long LastFailBlock
        {
            get { return record.eu(); }
        }

        /// <summary>
        /// Počet FailBlocků
        /// </summary>
        public int FailCounts
        {
            get { return record.anm(); }
        }

        /// <summary>
        /// datum nejstaršího failblocku
        /// </summary>
        public DateTime OldestFailBlock
        {
            get { return record.ann(); }
        }

        /// <summary>
        ///  datum posledního zápisu - datum zápisu prvního dokladu o poslední změně provedené na mém čl. systému nebo datum zápisu posledního dok. o uzávěrce. 
        /// </summary>
        public DateTime LastWriteDate
        {
            get { return record.ev(); }
        }

        /// <summary>
        /// poř. č. posledního paragonu - příznak předávarny
        /// </summary>
        public int LastReceiptNumber
        {
            get { return record.ans(); }
        }

        /// <summary>
        ///  datum posledního paragonu - příznak předávarny
        /// </summary>
        public DateTime LastReceiptDate
        {
            get { return record.ew(); }
        }

        /// <summary>
        /// typové registrační číslo čl. systému - deklarované ve formě konstanty ID_SER⊗AL na téže adrese
        /// </summary>
        public long IdentificationID
        {
            get { return record.ant(); }
        }

        /// <summary>
        /// čislo, kterými byla poslední data z CDPH podepsáno
        /// </summary>
        public long AutentificationID
        {
            get { return record.anw(); }
        }

        /// <summary>
        /// headerID prvního doklady v CHDU
        /// </summary>
        public long StartChduID
        {
            get { return record.ey(); }
        }

        /// <summary>
        /// podpisový klíč, kterým je opatřen každý doklad zaznamenaný do ČHD
        /// </summary>
        public string RegisterKey
        {
            get { return record.ano(); }
        }

        /// <summary>
        /// slovníček
        /// </summary>
        public string RegisterDic
        {
            get { return record.anu(); }
        }

        /// <summary>
        /// součet tržeb za daný čl. syst. z počátku provozu
        /// </summary>
        public decimal Total
        {
            get { return record.anp(); }
        }

        /// <summary>
        /// součet tržeb101 za daný čl. syst. z počátku provozu
        /// </summary>
        public decimal Total_P2
        {
            get { return record.anv(); }
        }

        /// <summary>
        /// součet tržeb101 za daný čl. syst. z počátku provozu
        /// </summary>
        public decimal Total_P3
        {
            get { return record.anx(); }
        }

        /// <summary>
        /// součet tržeb101 za daný čl. syst. z počátku provozu
        /// </summary>
        public decimal Total_P4
        {
            get { return record.aoa(); }
        }

        /// <summary>
        /// součet tržeb101 za daný čl. syst. z počátku provozu
        /// </summary>
        public decimal Total_P5
        {
            get { return record.ez(); }
        }

        /// <summary>
        /// posl. dosud uzav. tržba - číslo dokladu, kterým byl
	    /// uzavřen (do doby vzniku ČHD); další doklad musí mít pořadové
	    /// číslo větší o 1 
        /// </summary>
        public long LastFinancialStatement
        {
            get { return record.aoe(); }
        }

        /// <summary>
        /// posl. dosud uzav. tržba - číslo dokladu, kterým byl
	    /// uzavřen (do doby vzniku ČHD); další doklad musí mít pořadové
	    /// číslo větší o 1 
        /// </summary>
        public long LastTurnsFinancialStatement
        {
            get { return record.fa(); }
        }

        /// <summary>
        /// posl. dosud uzav. tržba - datum provedení uzávěrky (datum v hlavičce dokladu pro uzávěrku) 
        /// </summary>
        public DateTime LastFinancialStatementDT
        {
            get { return record.aob(); }
        }

        /// <summary>
        /// byl poslední zapsaný paragon vykazujíci 48h výjimku a ERROR_STATE
        /// </summary>
        public bool Vynimka48
        {
            get { return record.anq(); }
        }

        /// <summary>
        /// přesný konec dat ČDPH
        /// </summary>
        public long LastWriteBlock
        {
            get { return record.fc(); }
        }

        /// <summary>
        /// kód poslední chyby
        /// </summary>
        public int LastErrorCode
        {
            get { return record.any(); }
        }

        /// <summary>
        /// kód posledního varování
        /// </summary>
        public int LastWarningCode
        {
            get { return record.aoc(); }
        }

        /// <summary>
        /// Poslední zápis bloku ServiceMessageVersion_Aktuální_Firmware_Datum
        /// </summary>
        public string LastMessage
        {
            get { return record.anz(); }
        }

        /// <summary>
        /// sériové číslo (volané v driveru)
        /// </summary>
        public string SerialNumber
        {
            get { return serialNumber; }
        }

        private void SetSerialNumber(string b)
        {
            serialNumber = b;
        }

        /// <summary>
        /// sériové číslo od výrobce serial number byte[12] (volané v driveru)
        /// </summary>
        public string ExternalSerialNumber
        {
            get { return record.aod(); }
        }

        /// <summary>
        /// Poslední zápis bloku ServiceMessageVersion_Aktuální_Firmware_Datum
        /// </summary>
        public string LastMessageVersion
        {
            get { return record.aog(); }
        }

        /// <summary>
        /// vrátí verzi v ServisFromDeviceEep
        /// </summary>
        /// <returns></returns>
        public Version GetLastMessageVersion()
        {
            // Returns null when no version string is stored.
            if (!string.IsNullOrEmpty(LastMessageVersion))
            {
                string b = LastMessageVersion;
                // A leading character that is not a digit is dropped before parsing; only one
                // character is removed.
                if (!char.IsNumber(b[0]))
                    b = b.Substring(1);

                return BConvert.StringToVersion(b);
            }

            return null;
        }
    }
}
