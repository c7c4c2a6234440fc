/*
 * Status object derived from TaxisStatus that carries an array of DennaUzavierka records. The
 * constructor sets the array to empty rather than null.
 */
using TaxisDrv.CHDU;

#nullable disable
namespace TaxisDrvAPI
{
    public class DennaUzavierkaStatus : TaxisStatus
    {
        private DennaUzavierka[] denneUzavierky;

        public DennaUzavierkaStatus()
        {
            this.DenneUzavierky = new DennaUzavierka[0];
        }

        public DennaUzavierka[] DenneUzavierky
        {
            get
            {
                return this.denneUzavierky;
            }
            set
            {
                this.denneUzavierky = value;
            }
        }
    }
}
