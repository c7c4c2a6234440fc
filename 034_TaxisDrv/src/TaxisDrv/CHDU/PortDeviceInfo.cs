using System;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Informacie na uroven portu
    /// </summary>
    public class PortDeviceInfo
    {
        /// <summary>
        /// Identifikátor v systéme
        /// </summary>
        private String _deviceID;

        /// <summary>
        /// PNP ID v registri zariadení Win
        /// </summary>
        private String _pnpDeviceID;

        /// <summary>
        /// Popis toho zariadenia
        /// </summary>
        private String _description;
        #region Constructors
        /// <summary>
        /// Vyvorenie informácie o pripojenom zariadení
        /// </summary>
        /// <param name="deviceID">DeviceID</param>
        /// <param name="pnpDeviceID">PnPDeviceID</param>
        /// <param name="description">Popis</param>
        public PortDeviceInfo(String deviceID, String pnpDeviceID, String description)
        {
            SetDeviceID(deviceID);
            SetPnpDeviceID(pnpDeviceID);
            SetDescription(description);
        }
        #endregion
        #region Properties
        /// <summary>
        /// Identifikátor v systéme
        /// </summary>
        public String DeviceID { get { return _deviceID; } }

        /// <summary>
        /// Nastavenie identifikátora
        /// </summary>
        /// <param name="deviceID">Identifkátor</param>
        private void SetDeviceID(String deviceID) { _deviceID = deviceID; }

        /// <summary>
        /// PNP ID v registri zariadení Win
        /// </summary>
        public String PnpDeviceID { get { return _pnpDeviceID; } }

        /// <summary>
        /// Nastavenie PNP Id
        /// </summary>
        /// <param name="pnpDeviceID">PNP ID</param>
        private void SetPnpDeviceID(String pnpDeviceID) { _pnpDeviceID = pnpDeviceID; }

        /// <summary>
        /// Popis toho zariadenia
        /// </summary>
        public String Description { get { return _description; } }

        /// <summary>
        /// Nastavenie popisu zariadenia
        /// </summary>
        /// <param name="description">Popis</param>
        private void SetDescription(String description) { _description = description; }
        #endregion
    }
}
