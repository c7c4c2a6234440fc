/*
 * Header section of a print template, read under the name "H" with only PrintSection's behaviour.
 */
using System.Xml;

namespace TaxisDrv.Print
{
    public class PrintHeader : PrintSection
    {
        public PrintHeader(XmlTextReader xr, PrintDefinitions definitions) : base("H", xr, definitions)
        { }
    }
}
