using System;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    // Helpers the parts of the API class call and that none of them holds, written from their
    // calls.
    public partial class TaxisDrvAPI
    {
        /// <summary>A call on the local driver needs an initialised API.</summary>
        private TaxisStatus StartApiCall(bool needsDriver)
        {
            if (!isInitialized || (needsDriver && taxisDriver == null))
            {
                return new TaxisStatus { OK = false, ErrorCode = -1, Message = R.S.Error_App_Is_Not_Activated };
            }
            return new TaxisStatus { OK = true };
        }

        private void InitApiCall()
        {
            TaxisStatus status = StartApiCall(true);
            if (!status.OK)
            {
                throw new TaxisDrvAPIException(status.Message);
            }
        }

        private void EnsureTaxisInit()
        {
            InitApiCall();
        }

        private ChduDriver GetChduDrv() { return GetChduDriver(); }

        private TaxisDrvAPIInitResult LoadAU(string auXml, string auPassword) { return LoadAuthData(auXml, auPassword); }

        /// <summary>Forgets the AU read before, so the next read takes the new one.</summary>
        private void ClearAUAuthDataCache(global::TaxisDrv.TaxisDrv driver)
        {
            auExpirationDate = DateTime.MinValue;
        }

        private void OtvorZasuvGen(OtvorZasuvkuPars pars, bool zatvorPort) { OtvorZasuvkuInterne(pars, zatvorPort); }

        /// <summary>
        /// A print on the receipt printer is finished by the driver itself; the slip target needs
        /// nothing more here.
        /// </summary>
        private void tlacPapiera(EPrintTarget target)
        {
        }

        /// <summary>Reports a registered document to the watchdog service.</summary>
        private Talterix.BosConnector.BosSetDataResponse CallRESTVerzia(EPrintTarget target, double suma, string typDokladu)
        {
            return SendWatchDog(m.Info, suma, typDokladu);
        }

        private void SetLastTransactionStatus(string action, TaxisStatus status, bool logInfo) { TraceStatus(action, status, logInfo); }
    }
}
