/*
 * Exception type with only a parameterless constructor and no extra members.
 */
using System;

namespace TaxisDrv.CHDU
{
    public class TaxisDrvCancelException : Exception
    {
        public TaxisDrvCancelException()
        {

        }
    }
}
