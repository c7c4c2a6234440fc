using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Informácie o ČHDÚ jednotke ktorá je pripojena do zariadenia
    /// </summary>
    public class ChduInfo
    {
        private string  _verzia;
        private string  _serioveCislo;
        private string  _externeSerioveCislo;
        private long    _pocetBlokov;
        private bool    _jeRegistrovane;
        private bool    _jePripojene;
        private bool    _jeNahrateAU;
        private bool    _jeNahrateIU;
        private bool    _jePouzivane;
        private bool    _jeZamknute;
        private string  _portName;


        public ChduInfo() { }

        /// <summary>
        /// Copies the driver status into the public view; JePouzivane comes from ExistsTaxisMessage
        /// and JeRegistrovane from WriteSU, so the names do not match the source fields one to one.
        /// </summary>
        internal ChduInfo(TaxisDrvStatusResult r)
        {
            this.Verzia = r.ChduVersion;
            this.SerioveCislo = r.ChduId;
            this.ExterneSerioveCislo = r.ChduExtSN;
            this.PocetBlokov = r.ChduBlocks;
            this.JeRegistrovane = r.WriteSU;
            this.JePripojene = r.IsConnectedChdu;
            this.JeNahrateAU = r.WriteAU;
            this.JeNahrateIU = r.WriteIU;
            this.JePouzivane = r.ExistsTaxisMessage;
            this.JeZamknute = r.IsLockedChdu;
            this.PortName = r.ChduPortName;
        }

        /// <summary>
        /// Verzia
        /// </summary>
        public string Verzia
        {
            get { return _verzia; }
            set { _verzia = value; }
        }

        /// <summary>
        /// Seriove cislo ulozene v ČHDÚ jednotke
        /// </summary>
        public string SerioveCislo
        {
            get { return _serioveCislo; }
            set { _serioveCislo = value; }
        }

        /// <summary>
        /// Seriove cislo vytlacene vo vonkajsej casti jednotky
        /// </summary>
        public string ExterneSerioveCislo
        {
            get { return _externeSerioveCislo; }
            set { _externeSerioveCislo = value; }
        }

        /// <summary>
        /// Počet dostupných blokov (volné bloky pre následné použitie v systéme TaxIS)
        /// </summary>
        public long PocetBlokov
        {
            get { return _pocetBlokov; }
            set { _pocetBlokov = value; }
        }

        /// <summary>
        /// Povaha ČHDÚ je nastavené
        /// </summary>
        public bool JeRegistrovane
        {
            get { return _jeRegistrovane; }
            set { _jeRegistrovane = value; }
        }

        /// <summary>
        /// ČHDÚ je pripojené do počítača (fyzicky pripojené a pripravené na prácu)
        /// </summary>
        public bool JePripojene
        {
            get { return _jePripojene; }
            set { _jePripojene = value; }
        }

        /// <summary>
        /// Bol do ČHDÚ nahraný AU súbor
        /// </summary>
        public bool JeNahrateAU
        {
            get { return _jeNahrateAU; }
            set { _jeNahrateAU = value; }
        }

        /// <summary>
        /// Bol do ČHDÚ nahraný IU súbor
        /// </summary>
        public bool JeNahrateIU
        {
            get { return _jeNahrateIU; }
            set { _jeNahrateIU = value; }
        }

        /// <summary>
        /// Bol zahájený prevádzkový mód s aplikáciou z TaxIS-a
        /// </summary>
        public bool JePouzivane
        {
            get { return _jePouzivane; }
            set { _jePouzivane = value; }
        }

        /// <summary>
        /// Zariadenie bolo zamknuté (prebehol denný odpočet)
        /// </summary>
        public bool JeZamknute
        {
            get { return _jeZamknute; }
            set { _jeZamknute = value; }
        }

        /// <summary>
        /// Com port
        /// </summary>
        public string PortName
        {
            get { return _portName; }
            set { _portName = value; }
        }

        /// <summary>
        /// Status ChDU zariadenia
        /// </summary>
        public ChduStatus ChduStatus
        {
            // The checks run in setup order (registration, AU file, IU file, first use, lock), and
            // the first missing step decides the status. Reordering them would let a later flag
            // hide an earlier gap.
            get
            {
                if (!JeRegistrovane)
                    return ChduStatus.Neregistrovane;

                if (!JeNahrateAU)
                    return ChduStatus.NenahrateAU;

                if (!JeNahrateIU)
                    return ChduStatus.NenahrateIU;

                // A unit counts as Inicializovane only once registration and both files are in
                // place but TaxIS use has not started yet.
                if (!JePouzivane)
                    return ChduStatus.Inicializovane;

                // The lock is checked last, so a locked unit that was never used reports
                // Inicializovane and not ZablokovaneTaxIS.
                if(JeZamknute)
                    return ChduStatus.ZablokovaneTaxIS;

                return ChduStatus.PouzivaneTaxIS;
            }
        }

    }
}
