/*
 * Footer section of a print template that adds receipt identifiers after the text produced by
 * PrintSection. GetContent appends the receipt ID on original prints. On non-system templates it
 * also adds the OKP code and, when there is no receipt ID, the PKP code, wrapping long values to
 * the configured line length.
 */
using System.Text;
using System.Xml;
using TaxisDrv.WebClient;

namespace TaxisDrv.Print
{
    public class PrintFooter : PrintSection
    {
        public PrintFooter(XmlTextReader xr, PrintDefinitions definitions)
            : base("F", xr, definitions)
        { }

        /// <summary>
        /// get content lines for footer
        /// </summary>
        /// <param name="printSettings"></param>
        /// <returns></returns>
        public override string GetContent(PrintDefinition pd, DataMessage dataMessage, ReceiptItem receiptItem, IdentityData identityData, PrintSettings printSettings, bool kopia, bool neplatnyDoklad)
        {
            string ret = base.GetContent(pd, dataMessage, receiptItem, identityData, printSettings, kopia, neplatnyDoklad);

            // A copy never repeats the ID. Example: with LineLength 32, a 36-character ID prints
            // "ID: " and the first 28 characters, then a line of four spaces and the last 8.
            if (!kopia && !string.IsNullOrEmpty(dataMessage.receiptId))
            {
                ret += "ID: ";
                if (printSettings.LineLength >= 42 || dataMessage.receiptId.Length <= 28)
                    ret += dataMessage.receiptId + "\r\n";
                else
                    ret += dataMessage.receiptId.Substring(0, 28) + "\r\n" + PrintDefinitions.NewLine +
                           "    " + dataMessage.receiptId.Substring(28) + "\r\n";
            }
            // A copy without a receipt ID stops here with only the base content; a copy with an ID
            // still gets OKP.
            if (kopia && string.IsNullOrEmpty(dataMessage.receiptId))
                return ret;

            if (!pd.SystemDefinition)
            {
                if (!string.IsNullOrEmpty(dataMessage.okp))
                {
                    // At 42 characters or fewer, the value is split after 27 characters and the
                    // rest is indented by five spaces to sit under the text after "OKP: ".
                    if (printSettings.LineLength > 42)
                    {
                        ret += PrintDefinitions.NewLine + "OKP: " + dataMessage.okp + "\r\n";
                    }
                    else
                    {
                        ret += PrintDefinitions.NewLine + "OKP: " + dataMessage.okp.Substring(0, 27) + "\r\n" +
                               PrintDefinitions.NewLine + "     " + dataMessage.okp.Substring(27) + "\r\n" + PrintDefinitions.NewLine;
                    }
                }

                if (string.IsNullOrEmpty(dataMessage.receiptId) && !string.IsNullOrEmpty(dataMessage.pkp))
                {
                    ret += PrintLKP_PKP("PKP: " + dataMessage.pkp, printSettings.LineLength) + PrintDefinitions.NewLine;
                }
            }

            return ret;
        }

        /// <summary>
        /// Starts with four spaces and cuts v into width-sized pieces, each followed by a break and
        /// a new four-space indent. Example: 25 characters with width 10 give pieces of 10, 10 and
        /// 5.
        /// </summary>
        private string PrintLKP_PKP(string v, int width)
        {
            System.Text.StringBuilder sb = new System.Text.StringBuilder();
            sb.Append("    ");
            while (v.Length > width)
            {
                sb.Append(v.Substring(0, width) + "\r\n" + PrintDefinitions.NewLine + "    ");
                v = v.Substring(width);
            }
            sb.Append(v);
            sb.Append("\r\n");
            return sb.ToString();
        }
    }
}
