using System;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Parametry pro testování tiskárny
    /// </summary>
    public class CheckPrinterStatusEventArgs : EventArgs
    {
        /// <summary>
        /// The printer name is fixed at construction; handlers fill in IsReady, Message and
        /// StatusCode.
        /// </summary>
        private string printer;
        /// <summary>
        /// IsReady defaults to false, so the printer counts as not ready unless a handler sets it.
        /// </summary>
        private bool isReady;
        private string message;
        private long statusCode;

        public CheckPrinterStatusEventArgs(string printer)
        {
            SetPrinter(printer);
        }

        /// <summary>
        /// Jméno tiskárny.
        /// </summary>
        public string Printer
        {
            get { return printer; }
        }

        private void SetPrinter(string b)
        {
            printer = b;
        }

        /// <summary>
        /// Indikuje zdali je tiskárna připravena.
        /// </summary>
        public bool IsReady
        {
            get { return isReady; }
            set { isReady = value; }
        }

        /// <summary>
        /// Zprávu o chybě.
        /// </summary>
        public string Message
        {
            get { return message; }
            set { message = value; }
        }

        /// <summary>
        /// Text bejtu
        /// </summary>
        public long StatusCode
        {
            // Stays 0 unless a handler sets it.
            get { return statusCode; }
            set { statusCode = value; }
        }
    }
}
