/*
 * Carries a device return code and a message built from it, which replaces the base exception
 * message.
 */
using System;

namespace ObneDor.FiskalPRO.Models
{
    public class FiskalProException : Exception
    {
        private string message;

        public FiskalProException(int code)
        {
            Code = code;
            // Code -2 marks an LRC mismatch; every other code is described through
            // FiskalProNavratoveKody.
            if (code == -2)
            {
                message = "Chyba LRC";
            }
            else
            {
                message = $"FiskalPro odpoveď: {code} - {FiskalProNavratoveKody.DajPopis(Code)}";
            }
        }

        public override string Message => message;

        public int Code { get; private set; }
    }
}
