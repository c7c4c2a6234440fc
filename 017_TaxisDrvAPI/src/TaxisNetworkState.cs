/*
 * Holds the timings and error messages of three connection checks (tcpip, taxis, fs), either as
 * defaults or copied from a TaxisDrvAPITestPripojeniaResult.
 */
namespace TaxisDrvAPI
{
    public class TaxisNetworkState
    {
        public TaxisNetworkState()
        {
            // Each elapsed time starts at -1 and each error at null here; the other constructor
            // does not chain to this one, so a section missing there leaves its time at 0.
            this.tcpip = -1; this.taxis = -1; this.fs = -1;
            this.taxis_err = null;  this.tcpip_err = null;  this.fs_err = null;
        }

        /// <summary>
        /// Maps TimeServer to tcpip, TaxisDrv to taxis and FinancnaSprava to fs. The elapsed
        /// milliseconds are always copied, but the message only when Ok is false. A null result or
        /// a null section is skipped.
        /// </summary>
        public TaxisNetworkState(TaxisDrvAPI.TaxisDrvAPITestPripojeniaResult testPripojenia)
        {
            if (testPripojenia != null)
            {
                if (testPripojenia.TimeServer != null)
                {
                    this.tcpip = testPripojenia.TimeServer.ElapsedMilliseconds;
                    if (testPripojenia.TimeServer.Ok == false)
                    {
                        this.tcpip_err = testPripojenia.TimeServer.Message;
                    }
                }
                if (testPripojenia.TaxisDrv != null)
                {
                    this.taxis = testPripojenia.TaxisDrv.ElapsedMilliseconds;
                    if (testPripojenia.TaxisDrv.Ok == false)
                    {
                        this.taxis_err = testPripojenia.TaxisDrv.Message;
                    }
                }
                if (testPripojenia.FinancnaSprava != null)
                {
                    this.fs = testPripojenia.FinancnaSprava.ElapsedMilliseconds;
                    if (testPripojenia.FinancnaSprava.Ok == false)
                    {
                        this.fs_err = testPripojenia.FinancnaSprava.Message;
                    }
                }
            }
        }

        public long tcpip { get; set; }
        public long taxis { get; set; }
        public long fs { get; set; }
        public string taxis_err { get; set; }

        public string tcpip_err { get; set; }

        public string fs_err { get; set; }
    }
}
