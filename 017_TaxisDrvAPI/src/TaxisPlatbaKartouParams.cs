using System;
using System.Xml.Serialization;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace TaxisDrvAPI
{
    /// <summary>
    /// The XML root element is named PlatbaKartou, so renaming the class does not change the XML.
    /// </summary>
    [XmlRoot("PlatbaKartou")]
    public class TaxisPlatbaKartouParams : IRestApiParams
    {
        #region Fields and Properties

        /// <summary>
        /// id generovane pri spustani transakcie
        /// </summary>
        public string IdTransakcie { get; set; }

        public decimal Suma { get; set; }

        public decimal SumaGastro { get; set; }

        /// <summary>
        /// variabilny symbol na platbe
        /// </summary>
        public string VarSymbol { get; set; }
        
        /// <summary>
        /// preverovanie duplicitnych VarSymbol
        /// </summary>
        public bool OverujDuplicitu {
            get; set;
        }

        /// <summary>
        /// vystup bloku platby
        /// </summary>
        [JsonConverter(typeof(StringEnumConverter))]
        public TlacVystup TlacVystup { get; set; }

        /// <summary>
        /// printer
        /// </summary>
        [JsonProperty("printer")]
        public string Printer { get; set; }

        public PrintParams PrintParams { get; set; }

        /// <summary>
        /// vytlacit blok pri nespechu
        /// </summary>
        public bool TlacIbaNeuspesne
        {
            get; set;
        }


        public TaxisSposobTlaceObchodnika TlacPreObchodnika { get; set; }

        /// <summary>
        /// Zapis podrobneho POST na server na diag
        /// </summary>
        public string Debug { get; set; }
        #endregion

        public string GetRestAction()
        {
            return ER.CommandAndErrHandling.TaxisPlatbaKartouParams_GetRestAction;
        }

        public Type GetResponseType() 
        {
            // Card payment replies are read as a POS terminal status.
            return typeof(TaxisPosTerminalStatus); 
        }
    }
}
