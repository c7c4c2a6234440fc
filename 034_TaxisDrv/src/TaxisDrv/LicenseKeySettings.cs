namespace TaxisDrv
{
    /// <summary>
    /// Plain holder for the register licence values. No validation is done; every value may be
    /// null.
    /// </summary>
    public class LicenseKeySettings
    {
        private string mChduId;
        private string mRegisterKey;
        private string mDic;
        private string mDkp;

        public LicenseKeySettings()
        {
        }

        /// <summary>
        /// ChduId identifikator pokladne
        /// </summary>
        public string ChduId { get => mChduId; set => mChduId = value; }
        /// <summary>
        /// RegisterKey licenčný kľúč pokladne
        /// </summary>
        public string RegisterKey { get => mRegisterKey; set => mRegisterKey = value; }
        /// <summary>
        /// Dic daňové identifikačné číslo subjetku
        /// </summary>
        public string Dic { get => mDic; set => mDic = value; }
        /// <summary>
        /// Dkp davkovyKodPoverenia subjektu
        /// </summary>
        public string Dkp { get => mDkp; set => mDkp = value; }
    }
}
