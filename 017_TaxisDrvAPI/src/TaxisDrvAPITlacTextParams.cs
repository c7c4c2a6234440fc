/*
 * Holds the settings of a text print request that goes to the REST action /Rest/Print, whose reply
 * is read as a bool. The constructor supplies an empty PrintParams so callers can fill it straight
 * away. ToStringXml builds XML from PrintParams alone, after copying SablonaId into it. Text,
 * OtvorZasuvku, Printer and the other properties do not appear in that output.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using Newtonsoft.Json;
using System.Xml;
using System.IO;

namespace TaxisDrvAPI
{
    [XmlRoot("TlacTextu")]
    public partial class TaxisDrvAPITlacTextParams : IRestApiParams
    {
        public TaxisDrvAPITlacTextParams()
        {
            PrintParams = new PrintParams();
        }

        private string text;
        public string Text 
        { 
            get { return text; }
            set { text = value; }
        }

        private bool nahraditRiadiaceZnaky;
        public bool NahraditRiadiaceZnaky
        {
            get { return nahraditRiadiaceZnaky; }
            set { nahraditRiadiaceZnaky = value; }
        }

        private PrintParams printParams;
        public PrintParams PrintParams 
        {
            get { return printParams; }
            set { printParams = value; }
        }

        private string sablonaId;
        public string SablonaId 
        {
            get { return sablonaId; }
            set { sablonaId = value; }
        }

        private TlacVystup tlacVystup;
        public TlacVystup TlacVystup 
        { 
            get { return tlacVystup; }
            set { tlacVystup = value; }
        }

        private bool otvorZasuvku;
        public bool OtvorZasuvku
        {
            get { return otvorZasuvku; }
            set { otvorZasuvku = value; }
        }

        private string printer;
        [JsonProperty("printer")]
        public string Printer
        {
            get { return printer; }
            set { printer = value; }
        }
        
        /// <summary>
        /// Builds the XML into a StringBuilder. The nested using blocks dispose both writers before
        /// the builder is read, so any buffered output is flushed into it first.
        /// </summary>
        internal string ToStringXml()
        {
            StringBuilder t = new StringBuilder();
            using (StringWriter stream = new StringWriter(t))
            using (XmlTextWriter writer = new XmlTextWriter(stream))
            {
                // This changes the shared PrintParams, so the SablonaUID entry keeps this value
                // after the call and each call overwrites it. Reading PrintParams here throws if
                // it was set to null.
                this.PrintParams["SablonaUID"] = SablonaId;
                // TlacTextu is passed as the element name, matching the XmlRoot name on this
                // class.
                this.PrintParams.ToXml(writer, "TlacTextu");
            }
            return t.ToString();
        }

        public string GetRestAction()
        {
            return "/Rest/Print";
        }

        public Type GetResponseType()
        {
            return typeof(bool);
        }
    }
}
