/*
 * Status snapshot for an info query. The converting constructor marks the status OK and copies
 * device, CHDU, receipt, total, identity-unit and license fields from a TaxisDrvStatusResult. It
 * also adds values the result does not supply: the API version from the static
 * TaxisDrvAPI.VerziaAPI, the Windows account of the running code, and the FM server URL when a
 * site is configured. Several properties are never set by that constructor and keep their default
 * values unless assigned elsewhere.
 */
using System;
using TaxisDrv;

namespace TaxisDrvAPI
{
    public class TaxisInfoStatus : TaxisStatus
    {
        public TaxisInfoStatus()
        { }

        /// <summary>
        /// Starts from the base parameterless constructor, then overwrites only the fields it
        /// copies. Everything else keeps the base or type default.
        /// </summary>
        internal TaxisInfoStatus(TaxisDrvStatusResult result)
            : base()
        {
            // OK is set to true whatever the warning code is. Warnings are reported through
            // WarningCode and Message, not by clearing OK.
            OK = true;
            WarningCode = result.WarningCode;
            // The result's message is copied only when there is no error code and the warning code
            // is nonzero. For example, WarningCode 5 with ErrorCode 0 takes result.Message, while
            // WarningCode 0 leaves Message as the base class set it.
            if (ErrorCode == 0 && WarningCode != 0)
            {
                this.Message = result.Message;
            }
            // ChduInfo receives the whole result and takes its own fields from it.
            this.Chdu = new ChduInfo(result);
            ExpiraciaAU = result.ExpirationDate;
            Dic = result.DIC;
            Dkp = result.DKP;
            // PocetNeprihlasenych comes from result.OfflineCount, and DatumNajstarsejSpravy comes
            // from result.LastOfflineMessageDate.
            PocetNeprihlasenych = result.OfflineCount;
            Verzia = result.Version;
            // Taken from the static value in this library, not from the result.
            VerziaAPI = TaxisDrvAPI.VerziaAPI;
            DatumNajstarsejSpravy = result.LastOfflineMessageDate;
            Total = result.Total;
            Total_P2 = result.Total_P2;
            Total_P3 = result.Total_P3;
            Total_P4 = result.Total_P4;
            Total_P5 = result.Total_P5;
            JeVynimka48 = result.IsException48;
            PosledneCisloDokladu = result.LastReceiptNumber;
            DatumPoslednehoDokladu = result.LastReceiptDate;
            
            // ZapisaneAU and ZapisaneIU come from WriteAU and WriteIU, while NacitaneAU and
            // NacitaneIU come from ExistsAU and ExistsIU.
            ZapisaneAU = result.WriteAU;
            ZapisaneIU = result.WriteIU;
            NacitaneAU = result.ExistsAU;
            NacitaneIU = result.ExistsIU;
            PrintTemplatesPath = result.PrintTemplatesPath;
            // Stored as the ToString text of the result's mode, so the property holds text rather
            // than the mode value itself.
            RezimFS = result.FSServiceMode.ToString();
            UrlFS = result.FSServiceUrl;
            DatumPoslednejUzavierky = result.LastFinancialStatementDate;
            // The Windows account the code runs under at construction time, read locally rather
            // than from the result.
            Identita = System.Security.Principal.WindowsIdentity.GetCurrent().Name;
            // An explicit cast that does not check whether the value is a defined LicenciaStatus
            // member.
            LicenciaStatus = (LicenciaStatus)result.LicenseState;
            ExpiraciaLicencie = result.ExpirationLicense;
            // FMServerUrl stays null when no FM site is configured.
            if (TaxisDrvAPI.fmSite != null)
                FMServerUrl = TaxisDrvAPI.fmSite.GetUrl();
        }

        private ChduInfo chdu;
        public ChduInfo Chdu
        {
            get { return chdu; }
            set { chdu = value; }
        }

        private DateTime expiraciaAU;
        public DateTime ExpiraciaAU
        {
            get { return expiraciaAU; }
            set { expiraciaAU = value; }
        }

        private int pocetNeprihlasenych;
        public int PocetNeprihlasenych
        {
            get { return pocetNeprihlasenych; }
            set { pocetNeprihlasenych = value; }
        }

        private DateTime datumNajstarsejSpravy;
        public DateTime DatumNajstarsejSpravy
        {
            get { return datumNajstarsejSpravy; }
            set { datumNajstarsejSpravy = value; }
        }

        private string verzia;
        public string Verzia
        {
            get { return verzia; }
            set { verzia = value; }
        }

        private string verziaAPI;
        public string VerziaAPI
        {
            get { return verziaAPI; }
            set { verziaAPI = value; }
        }

        private decimal total;
        public decimal Total
        {
            get { return total; }
            set { total = value; }
        }

        private decimal total_P2;
        public decimal Total_P2
        {
            get { return total_P2; }
            set { total_P2 = value; }
        }

        private decimal total_P3;
        public decimal Total_P3
        {
            get { return total_P3; }
            set { total_P3 = value; }
        }

        private decimal total_P4;
        public decimal Total_P4
        {
            get { return total_P4; }
            set { total_P4 = value; }
        }

        private decimal total_P5;
        public decimal Total_P5
        {
            get { return total_P5; }
            set { total_P5 = value; }
        }

        private int posledneCisloDokladu;
        public int PosledneCisloDokladu
        {
            get { return posledneCisloDokladu; }
            set { posledneCisloDokladu = value; }
        }

        private DateTime datumPoslednehoDokladu;
        public DateTime DatumPoslednehoDokladu
        {
            get { return datumPoslednehoDokladu; }
            set { datumPoslednehoDokladu = value; }
        }

        private bool jeVynimka48;
        public bool JeVynimka48
        {
            get { return jeVynimka48; }
            set { jeVynimka48 = value; }
        }

        private bool zapisaneIU;
        public bool ZapisaneIU
        {
            get { return zapisaneIU; }
            set { zapisaneIU = value; }
        }

        private bool zapisaneAU;
        public bool ZapisaneAU
        {
            get { return zapisaneAU; }
            set { zapisaneAU = value; }
        }

        private bool nacitaneIU;
        public bool NacitaneIU
        {
            get { return nacitaneIU; }
            set { nacitaneIU = value; }
        }

        private bool nacitaneAU;
        public bool NacitaneAU
        {
            get { return nacitaneAU; }
            set { nacitaneAU = value; }
        }

        private string dic;
        public string Dic
        {
            get { return dic; }
            set { dic = value; }
        }

        private string dkp;
        public string Dkp
        {
            get { return dkp; }
            set { dkp = value; }
        }

        private string printTemplatesPath;
        public string PrintTemplatesPath
        {
            get { return printTemplatesPath; }
            set { printTemplatesPath = value; }
        }

        private string urlFS;
        public string UrlFS
        {
            get { return urlFS; }
            set { urlFS = value; }
        }

        private string rezimFS;
        public string RezimFS
        {
            get { return rezimFS; }
            set { rezimFS = value; }
        }

        private DateTime datumPoslednejUzavierky;
        public DateTime DatumPoslednejUzavierky
        {
            get { return datumPoslednejUzavierky; }
            set { datumPoslednejUzavierky = value; }
        }

        private string identita;
        public string Identita
        {
            get { return identita; }
            set { identita = value; }
        }

        /// <summary>
        /// This and JeOnline are not set by the converting constructor and stay false unless
        /// assigned.
        /// </summary>
        private bool autoLoginOfflineDocuments;
        public bool AutoLoginOfflineDocuments
        {
            get { return autoLoginOfflineDocuments; }
            set { autoLoginOfflineDocuments = value; }
        }

        private bool jeOnline;
        public bool JeOnline
        {
            get { return jeOnline; }
            set { jeOnline = value; }
        }

        /// <summary>
        /// Not set by the converting constructor, so it stays DateTime.MinValue unless assigned.
        /// </summary>
        private DateTime datumServera;
        public DateTime DatumServera
        {
            get { return datumServera; }
            set { datumServera = value; }
        }

        /// <summary>
        /// WatchDog and Trace are not set by the converting constructor and stay null unless
        /// assigned.
        /// </summary>
        private string watchDog;
        public string WatchDog
        {
            get { return watchDog; }
            set { watchDog = value; }
        }

        private string trace;
        public string Trace
        {
            get { return trace; }
            set { trace = value; }
        }

        private LicenciaStatus licenciaStatus;
        public LicenciaStatus LicenciaStatus
        {
            get { return licenciaStatus; }
            set { licenciaStatus = value; }
        }

        private DateTime expiraciaLicencie;
        public DateTime ExpiraciaLicencie
        {
            get { return expiraciaLicencie; }
            set { expiraciaLicencie = value; }
        }

        /// <summary>
        /// NazovEKasy and IdEKasy are likewise never filled by the converting constructor and stay
        /// null unless assigned.
        /// </summary>
        private string nazovEKasy;
        public string NazovEKasy
        {
            get { return nazovEKasy; }
            set { nazovEKasy = value; }
        }

        private string idEKasy;
        public string IdEKasy
        {
            get { return idEKasy; }
            set { idEKasy = value; }
        }

        private string fmServerUrl;
        public string FMServerUrl
        {
            get { return fmServerUrl; }
            set { fmServerUrl = value; }
        }
    }
}
