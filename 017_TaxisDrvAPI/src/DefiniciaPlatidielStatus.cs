using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Platidla is null until it is set; nothing here sizes it to five entries.
    /// </summary>
    public class DefiniciaPlatidielStatus : TaxisStatus
    {
        public DefiniciaPlatidielStatus()
        {
        }

        private DefiniciaPlatidla[] _Platidla;

        /// <summary>
        /// Zoznam aktivnych nastaveni platidiel na ChDU podla TaxIS konfiguracie. Index 1-5.
        /// </summary>
        public DefiniciaPlatidla[] Platidla
        {
            get { return _Platidla; }
            set { _Platidla = value; }
        }
    }

   /// <summary>
    /// Definicia jednotlivého platidla ChDU
    /// </summary>
    public class DefiniciaPlatidla
    {
        private int _Index;
        private string _Nazov;
        private string _Mena;
        private int _PocetDesatinnychMiest;
        private bool _VydavaSa;

        public DefiniciaPlatidla() { }

        /// <summary>
        /// Default definition: named "Platidlo N", in EUR, with 2 decimal places and VydavaSa true.
        /// For example, index 3 gives "Platidlo 3".
        /// </summary>
        public DefiniciaPlatidla(int index)
        {
            Index = index;
            Nazov = "Platidlo " + index.ToString("0");
            Mena = "EUR";
            PocetDesatinnychMiest = 2;
            VydavaSa = true;
        }

        /// <summary>
        /// Index na priradenie druhu platby do konfiguracie opisanej v kapitole 2.2.7.
        /// </summary>
        public int Index
        {
            get { return _Index; }
            set { _Index = value; }
        }

        /// <summary>
        /// Názov platidla. (napr. „Hotovost“)
        /// </summary>
        public string Nazov
        {
            get { return _Nazov; }
            set { _Nazov = value; }
        }

        /// <summary>
        /// Mena platidla,  formát MENA (napr. „EUR“, „CZK“).
        /// </summary>
        public string Mena
        {
            get { return _Mena; }
            set { _Mena = value; }
        }

        /// <summary>
        /// Počet desatinných miest zobrazovaných na displeji.
        /// </summary>
        public int PocetDesatinnychMiest
        {
            get { return _PocetDesatinnychMiest; }
            set { _PocetDesatinnychMiest = value; }
        }

        /// <summary>
        /// Bool hodnota, ktorá informuje, či sa platidlo má vydávať (true = platidlo sa vydáva, false = neschraňuje sa u obsluhy).
        /// </summary>
        public bool VydavaSa
        {
            get { return _VydavaSa; }
            set { _VydavaSa = value; }
        }
    }

}
