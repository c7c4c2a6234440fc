using System;
using TaxisDrv;

namespace TaxisDrvAPI
{
    ///<summary>
    ///Parametre metódy POS.VymenaChdu()
    ///</summary>
    public class VymenaChduParams
    {
        /// <summary>
        /// Identity of the protected data storage being replaced, read back from its card; paired
        /// field by field with the N fields below for the new one.
        /// </summary>
        string chduKey, serialNumber, externalSerialNumber;
        long blockCount;

        /// <summary>
        /// The N suffix marks the new storage; each field mirrors the one above it, so a swap needs
        /// both sets filled in.
        /// </summary>
        string chduKeyN, serialNumberN, externalSerialNumberN;
        long blockCountN;


        /// <summary>
        /// Authentication code, its password and the pos key that are written into the new storage
        /// during the swap.
        /// </summary>
        string au, passwordAu, iu;

        /// <summary>
        /// State carried over from the old storage so the new one continues the same receipt
        /// numbering and dates.
        /// </summary>
        bool exception48;
        int lastReceiptNumber;
        DateTime lastreceiptDate;

        /// <summary>
        /// Running totals per tender type, one field for each TypPlatidla value P1 to P5, carried
        /// over so the new storage starts from the old totals.
        /// </summary>
        decimal total_P1, total_P2, total_P3, total_P4, total_P5;
        /// <summary>
        /// Kód karty stávajúceho chdu
        /// </summary>
        public string ChduKey { get { return chduKey; } set { chduKey = value; } }
        /// <summary>
        /// Výrobné číslo karty stávajúceho chdu
        /// </summary>
        public string SerialNumber { get { return serialNumber; } set { serialNumber = value; } }
        /// <summary>
        /// Skrátené výrobné číslo karty stávajúceho chdu
        /// </summary>
        public string ExternalSerialNumber { get { return externalSerialNumber; } set { externalSerialNumber = value; } }
        /// <summary>
        /// Počet blokov dát použitých pre inicializáciu stávajúceho chdu
        /// </summary>
        public long BlockCount { get { return blockCount; } set { blockCount = value; } }

        /// <summary>
        /// Kód karty nového chdu
        /// </summary>
        public string ChduKeyN { get { return chduKeyN; } set { chduKeyN = value; } }
        /// <summary>
        /// Výrobné číslo karty nového chdu
        /// </summary>
        public string SerialNumberN { get { return serialNumberN; } set { serialNumberN = value; } }
        /// <summary>
        /// Skrátené výrobné číslo karty nového chdu
        /// </summary>
        public string ExternalSerialNumberN { get { return externalSerialNumberN; } set { externalSerialNumberN = value; } }
        /// <summary>
        /// Počet blokov dát použitých pre inicializáciu nového chdu
        /// </summary>
        public long BlockCountN { get { return blockCountN; } set { blockCountN = value; } }


        /// <summary>
        /// Autentifikačný údaj - kód
        /// </summary>
        public string AU { get { return au; } set { au = value; } }
        /// <summary>
        /// Heslo autentifikačného údaju
        /// </summary>
        public string PasswordAu { get { return passwordAu; } set { passwordAu = value; } }
        /// <summary>
        /// Identifikačný údaj - pos key
        /// </summary>
        public string IU { get { return iu; } set { iu = value; } }
        /// <summary>
        /// Nastavenie výnimky 48
        /// </summary>
        public bool Exception48 { get { return exception48; } set { exception48 = value; } }
        /// <summary>
        /// Číslo posledného vystaveného dokladu
        /// </summary>
        public int LastReceiptNumber { get { return lastReceiptNumber; } set { lastReceiptNumber = value; } }
        /// <summary>
        /// Dátum vystavenia posledného dokladu
        /// </summary>
        public DateTime LastreceiptDate { get { return lastreceiptDate; } set { lastreceiptDate = value; } }
        /// <summary>
        /// Celkový obrat P1
        /// </summary>
        public decimal Total_P1 { get { return total_P1; } set { total_P1 = value; } }
        /// <summary>
        /// Celkový obrat P2
        /// </summary>
        public decimal Total_P2 { get { return total_P2; } set { total_P2 = value; } }
        /// <summary>
        /// Celkový obrat P3
        /// </summary>
        public decimal Total_P3 { get { return total_P3; } set { total_P3 = value; } }
        /// <summary>
        /// Celkový obrat P4
        /// </summary>
        public decimal Total_P4 { get { return total_P4; } set { total_P4 = value; } }
        /// <summary>
        /// Celkový obrat P5
        /// </summary>
        public decimal Total_P5 { get { return total_P5; } set { total_P5 = value; } }
    }

    ///<summary>
    ///Výstup metódy POS.VymenaChdu()
    ///</summary>
    public class VymenaChduStatus : TaxisStatus
    {
        /// <summary>
        /// Konštruktor pre neinicializovanú výnimku
        /// </summary>
        public VymenaChduStatus() { }

        /// <summary>
        /// Builds a failed status from a caught exception, so the caller receives a status object
        /// instead of a thrown error.
        /// </summary>
        internal VymenaChduStatus(System.Exception ex) : base(ex) { }
        /// <summary>
        /// Builds the status from an initialisation result, so a failed driver start is reported
        /// through the same return type.
        /// </summary>
        internal VymenaChduStatus(TaxisDrvAPIInitResult instance) : base(instance) { }
    }

}
