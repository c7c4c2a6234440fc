/*
 * Holds a document's descriptive fields and derives an identifier string for it. The internal id
 * starts at -1, and GetIdentifikator falls back from that id to the external number and then to
 * the sequence number combined with the issue date.
 */
using System;

namespace TaxisDrvAPI
{
    public partial class TaxisDokladInfo
    {
        private int poradoveCislo;
        private long dokladId;
        private string identifikatorBlokuChdu;
        private string externeCislo;
        private DateTime datumVystavenia;
        private DateTime? datumPrihlasenia;
        private decimal hodnotaDokladu;
        private string typDokladu;
        /// <summary>
        /// -1 marks "no internal id", which GetIdentifikator checks before using the id.
        /// </summary>
        public TaxisDokladInfo() {
            SetDokladId(-1);
        }
        public int PoradoveCislo { 
            get {
                return poradoveCislo;
            } set {
                poradoveCislo=(value);
            }
        }
        internal long GetDokladId()
        {
            return dokladId;
        }
        internal void SetDokladId(long value)
        {
            dokladId = value;
        }
        public string IdentifikatorBlokuChdu { 
            get {
                return identifikatorBlokuChdu;
            } set {
                identifikatorBlokuChdu=(value);
            }
        }
        public string ExterneCislo { 
            get {
                return externeCislo;
            } set {
                externeCislo=(value);
            }
        }
        public DateTime DatumVystavenia { 
            get {
            return datumVystavenia;
            } set {
                datumVystavenia=(value);
            }
        }
        public DateTime? DatumPrihlasenia { 
            get {
            return datumPrihlasenia;
            } set {
                datumPrihlasenia=(value);
            }
        }
        public decimal HodnotaDokladu { 
            get {
            return hodnotaDokladu;
            } set {
                hodnotaDokladu=(value);
            }
        }
        public string TypDokladu { 
            get {
            return typDokladu;
            } set {
                typDokladu=(value);
            }
        }
        /// <summary>
        /// Example: an id of 42 gives a fixed prefix plus "42". With the id at -1 and ExterneCislo
        /// "X7", the result is "X7". If ExterneCislo is also null or empty, the sequence-based
        /// identifier is used.
        /// </summary>
        internal string GetIdentifikator(){
            if (GetDokladId()!=-1){
                return q.ed(2121051205)+GetDokladId().ToString();
            }else if(!string.IsNullOrEmpty(ExterneCislo)){
                return ExterneCislo;
            }else{
                return GetPoradoveIdentifikator();
            }
        }
        /// <summary>
        /// If DatumVystavenia was never set, it is DateTime.MinValue, and that date is what gets
        /// formatted here.
        /// </summary>
        internal string GetPoradoveIdentifikator(){
            return PoradoveCislo.ToString()+q.ed(2121049033)+DatumVystavenia.ToString(q.ed(2121042198));
        }
    }
}
