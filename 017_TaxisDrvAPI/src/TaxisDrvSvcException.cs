/*
 * Exception that carries only a message and adds no fields.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisDrvSvcException : Exception
    {
        public TaxisDrvSvcException(string message)
            : base(message)
        { }
    }
}
