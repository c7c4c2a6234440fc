using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Výstupný parameter pre príkaz IntervalovaUzavierka
    /// </summary>
    public class IntervalovaUzavierkaStatus : TaxisStatus
    {
        private IntervalovaUzavierka _interUzavierka;
        private string _sHtml;

        /// <summary>
        /// Status IntervalovaUzavierkaStatus bez výstupného parametra
        /// </summary>
        public IntervalovaUzavierkaStatus()
        {
            // Both constructors create an empty Uzavierka, so a caller can read it without a null
            // check, even after an error.
            this.Uzavierka = new IntervalovaUzavierka();
        }

        /// <summary>
        /// Status IntervalovaUzavierkaStatus pri chybe
        /// </summary>
        /// <param name="exception">Chyba, ktorá nastala</param>
        internal IntervalovaUzavierkaStatus(Exception exception)
            : base(exception)
        {
            this.Uzavierka = new IntervalovaUzavierka();
        }

        /// <summary>
        /// Objekt vygenerovanej uzávierky
        /// </summary>
        public IntervalovaUzavierka Uzavierka
        {
            get { return _interUzavierka; }
            set { _interUzavierka = value; }
        }

        /// <summary>
        /// String obsahujúci HTML
        /// </summary>
        public string HTML
        {
            get { return _sHtml; }
            set { _sHtml = value; }
        }
        
    }
}
