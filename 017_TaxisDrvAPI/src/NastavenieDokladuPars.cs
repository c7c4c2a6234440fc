using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre nastavenie čísla dokladu
    /// </summary>
    public partial class NastavenieDokladuPars
    {
        /// <summary>
        /// CisloPoslednehoDokladu sets the last-used number, not the next one.
        /// </summary>
        private int _newDocNum;
        private DateTime _dateOfIssue;
        private string _reason;
        /// <summary>
        /// Konštruktor pre nastavenie dokladu
        /// </summary>
        public NastavenieDokladuPars()
        {
            // DateOfIssue is internal and defaults to DateTime.MinValue, which means no date was
            // given.
            DateOfIssue = DateTime.MinValue;                    
        }
        /// <summary>
        /// Číslo posledného dokladu
        /// </summary>
        public int CisloPoslednehoDokladu 
        {
            get { return _newDocNum; }
            set { _newDocNum = value; }
        }
        /// <summary>
        /// Datum vystavenia dokladu
        /// </summary>
        internal DateTime DateOfIssue
        {
            get { return _dateOfIssue; }
            set { _dateOfIssue = value; }
        }
        /// <summary>
        /// Dôvod zmeny
        /// </summary>
        public string Dovod 
        {
            get { return _reason; }
            set { _reason = value; }
        }

        
    }
}
