using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Stav ChDU jednotky v zariadení
    /// </summary>
    public class ChduInfoStatus : TaxisStatus
    {
        /// <summary>
        /// Every property reads through to this instance, so later changes to the wrapped ChduInfo
        /// show up here. A null info makes each getter throw.
        /// </summary>
        private ChduInfo _info;

        public ChduInfoStatus(ChduInfo info)
        {
            _info = info;
        }

        public string Verzia
        {
            get { return _info.Verzia; }
        }
 
        public string SerioveCislo
        {
            get { return _info.SerioveCislo; }
        }

        public long PocetBlokov
        {
            get { return _info.PocetBlokov; }
        }

        public bool JeRegistrovane
        {
            get { return _info.JeRegistrovane; }
        }

        public bool JePripojene
        {
            get { return _info.JePripojene; }
        }
  
        public bool JeNahrateAU
        {
            get { return _info.JeNahrateAU; }
        }

        public bool JeNahrateIU
        {
            get { return _info.JeNahrateIU; }
        }

        public bool JePouzivane
        {
            get { return _info.JePouzivane; }
        }

    }

    /// <summary>
    /// Stav ChDU jednotky
    /// </summary>
    public enum ChduStatus
    {
        /// <summary>
        /// Jednotka nieje fyzicky pripojená k danému zariadeniu
        /// </summary>
        Neregistrovane,
        
        /// <summary>
        /// Jednotka je pripojená, ale nieje don načítaví užívateľský súbor (AU)
        /// </summary>
        NenahrateAU,

        /// <summary>
        /// Jednotka je pripojená, je don načítaví užívateľský súbor (AU), 
        /// ale nieje don načítaví súbor (IU) integračnej knižnice
        /// </summary>
        NenahrateIU,

        /// <summary>
        /// Jednotka je úplne inicializovaná pre činnosť cez TaxIS
        /// </summary>
        Inicializovane,

        /// <summary>
        /// Jednotka je zablokovaná cez volanie Zavrieť prevádzku (denný odpočet)
        /// </summary>
        ZablokovaneTaxIS,


        /// <summary>
        /// Jednotka sa prevádzkuje cez TaxIS
        /// </summary>
        PouzivaneTaxIS
    }

    /// <summary>
    /// Request for the CloseChduPort.json action; the reply is read as a plain TaxisStatus.
    /// </summary>
    public class CloseChduPortParams : IRestApiParams
    {
        private bool _Always;
 
        public CloseChduPortParams() { }

        /// <summary>
        /// Bool hodnota, ktora určuje, ci ma byt zavrety COM port vzdy (true), alebo len ak nema bezny system zalohu (false).
        /// </summary>
        public bool Always
        {
            get { return _Always; }
            set { _Always = value; }
        }

        #region IRestApiParams Members

        public string GetRestAction()
        {
            return "CloseChduPort.json";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisStatus);
        }

        #endregion
    }

}
