/*
 * Event arguments that carry the port whose connection is to be checked; the port is set once at
 * construction and is read-only afterwards.
 */
using System;

namespace TaxisDrv.CHDU
{
    public class CheckConnectionEventArgs : EventArgs
    {
        private ITaxISPort port;

        public CheckConnectionEventArgs(ITaxISPort port)
        {
            SetPort(port);
        }

        public ITaxISPort Port
        {
            get { return port; }
        }

        private void SetPort(ITaxISPort b)
        {
            port = b;
        }
    }
}
