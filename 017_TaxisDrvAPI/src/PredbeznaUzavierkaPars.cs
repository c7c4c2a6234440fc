/*
 * Carries the print output and printer for a preliminary closing request. It names the REST action
 * predbeznaUzavierka and gives PredbeznaUzavierkaStatus as the response type.
 */
using Newtonsoft.Json;
using System;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda predstavujúca parameter predbežnej uzávierky.
    /// </summary>
    public class PredbeznaUzavierkaPars : IRestApiParams
    {
        private TlacVystup tlacVystup;
        private string printer;

        public PredbeznaUzavierkaPars()
        { }

        public TlacVystup TlacVystup
        {
            get { return this.tlacVystup; }
            set { this.tlacVystup = value; }
        }

        /// <summary>
        /// Renamed to printer in JSON, while TlacVystup carries no attribute and keeps its member
        /// name.
        /// </summary>
        [JsonProperty("printer")]
        public string Printer
        {
            get { return this.printer; }
            set { this.printer = value; }
        }

        public string GetRestAction()
        {
            return "predbeznaUzavierka";
        }

        public Type GetResponseType()
        {
            return typeof(PredbeznaUzavierkaStatus);
        }
    }
}
