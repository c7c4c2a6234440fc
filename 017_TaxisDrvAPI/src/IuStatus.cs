using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre príkaz NactiIU
    /// </summary>
    public class IuStatus : TaxisStatus
    {
        /// <summary>
        /// Stays null unless the reply sets it. The error constructor does not create it.
        /// </summary>
        private TaxisIdentityData _iu;

        /// <summary>
        /// Status IuStatus bez výstupného parametra
        /// </summary>
        public IuStatus()
        {
        }

        /// <summary>
        /// Status IuStatus pri chybe
        /// </summary>
        /// <param name="ex">Chyba, ktorá nastala</param>
        public IuStatus(Exception ex)
            : base(ex)
        {
        }

        /// <summary>
        /// Výstupný parameter, ktorý reprezentuje IU Hotela, Taxisu, alebo OC
        /// </summary>
        public TaxisIdentityData iu
        {
            get { return _iu; }
            set { _iu = value; }
        }
    }
}
