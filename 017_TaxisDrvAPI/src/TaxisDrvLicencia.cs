/*
 * Wraps a BOS set-data response as a license record. The constructor passes the response to the
 * base class. Each property reads its value from bosResponse on every access, and nothing is
 * cached.
 */
using System;
using static Talterix.BosConnector;

namespace TaxisDrvAPI
{
    public class TaxisDrvLicencia : Talterix.BosSiteResponse
    {
        public TaxisDrvLicencia(BosSetDataResponse response)
        : base(response)
        { }

        public string LicenciaId
        {
            get
            {
                return bosResponse.GetValue("MasterRecordID");
            }
        }
        public string Status
        {
            get
            {
                return bosResponse.GetValue("TXField01");
            }
        }
        public DateTime DatumAktivacie
        {
            get
            {
                return bosResponse.GetValueDT("Date0");
            }
        }
    }
}
