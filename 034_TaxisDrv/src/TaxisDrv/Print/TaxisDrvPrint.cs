/*
 * Renders print definitions into HTML receipts and turns marked control tags into printer byte
 * sequences. LoadDefintions fills the Definitions field. The PrintParams and DataMessage overloads
 * look up definitions there by name, and the DataMessage rendering path also reads
 * Definitions.Settings, so LoadDefintions must run before any of them or a NullReferenceException
 * follows. Each overload fills one StringBuilder in the same order: the optional full page head, a
 * wrapping div, section output, the closing div and the optional page end. The static helpers wrap
 * or strip STX/STX2/ETX-marked regions in text and bytes, and ReplaceControls swaps tag names for
 * encoded printer commands.
 */
using System;
using System.Collections.Generic;
using System.IO;
using TaxisDrv.Common;
using SysStd = System.Collections.Generic;
using System.Linq;
using System.Text;

namespace TaxisDrv.Print
{
    public partial class TaxisDrvPrint
    {
        #region publicFields
        /// <summary>
        /// Null until LoadDefintions runs, and replaced as a whole on every call.
        /// </summary>
        public PrintDefinitions Definitions;
        #endregion publicFields

        #region constructors
        public TaxisDrvPrint()
        {            
        }
        #endregion constructors

        #region publicMethods
        public void LoadDefintions(string path)
        {
            // A fresh collection is created each time, so definitions from an earlier directory
            // are dropped rather than merged.
            Definitions = new PrintDefinitions();
            Definitions.LoadFromDirectory(path);
        }

        public string GenerateHTML(PrintDefinitions definitions, string definitonPath, PrintSettings printSettings, WebClient.DataMessage dataMessage, WebClient.IdentityData id, bool kopia, bool fullHTML)
        {
            // The template is read from disk on every call with no caching. The passed collection,
            // not the Definitions field, becomes the parent of the new PrintDefinition.
            string definitionText = File.ReadAllText(definitonPath);
            // When IgnoreCRLF is set, every PrintDefinitions.NewLine sequence is removed before
            // parsing, so the template's own line breaks are not part of the parsed text.
            if (printSettings.IgnoreCRLF)
            {
                definitionText = definitionText.Replace(PrintDefinitions.NewLine, string.Empty);
            }
            PrintDefinition pd = new PrintDefinition(definitions, definitonPath, definitionText);
            // The delegated overload still reads Definitions.Settings, so the field must be loaded
            // even though a collection is passed in here.
            return GenerateHTML(pd, printSettings, dataMessage, id, kopia, fullHTML);
        }
        public string GenerateHTML(PrintParams printParams, WebClient.IdentityData id, string definition, bool fullHTML)
        {
            // An unknown name fails with a TaxisDrvException instead of a KeyNotFoundException
            // from the indexer.
            if (!Definitions.ContainsKey(definition))
                throw new TaxisDrvException(TaxisDrvServerError.Tlaceniesengine, "Chýba tlačová definícia: " + definition + ".");
            PrintDefinition pd = Definitions[definition];
            StringBuilder sb = new StringBuilder();

            // The definition's own width wins; a null or empty one falls back to the global
            // settings width.
            string width = pd.Width;
            if (String.IsNullOrEmpty(width))
                width = Definitions.Settings.Width;
            
            #region head
            if (fullHTML)
                AppendHtmlHeader(sb, pd, Definitions.Settings);
            // The wrapper div is written even when fullHTML is false, so a fragment still has one
            // enclosing element, which the closing tag below ends.
            sb.AppendLine("<div style=\"font-family: " + width + "; font-size: 0.01em;\">");
            #endregion head

            #region body
            // Only free sections are rendered, each with null data, so the header, item and footer
            // sections of the definition play no part in this overload.
            foreach (PrintSection ps in pd.FreeSections)
            {
                sb.Append(ps.GetContentSimple(pd, printParams, id, Definitions.Settings, null, false, false));
            }
            #endregion body

            sb.AppendLine("</div>"); //div
            if (fullHTML)
                AppendHtmlFooter(sb);

            return sb.ToString();
        }
        /// <summary>
        /// Generovanie HTML tlace
        /// </summary>
        /// <param name="dataMessage">Uzol vracajuci data potrebne pre tlac, ktore sa ziskali zo servera</param>
        /// <param name="kopia">Ci sa ma vytlacit ako kopia</param>
        /// <returns>Tlac v HTML, ktora sa da zobrazit v browsri alebo poslat na tlac</returns>
        public string GenerateHTML(WebClient.DataMessage dataMessage, PrintSettings printSettings, WebClient.IdentityData id, bool kopia, bool fullHTML)
        {
            // The name is receiptType plus a suffix chosen by JeNeplatca. For example, receiptType
            // X becomes X with the NEPLATCA suffix for a neplatca and X with the PLATCA suffix
            // otherwise.
            string definitionName = string.Empty;
            if (id.JeNeplatca)
            {
                // definicia pre neplatcov
                definitionName = dataMessage.receiptType + PrintDefinitions.NEPLATCA_DEF_SUFFIX;
            }
            else
            {
                // platcovske definicie
                definitionName = dataMessage.receiptType + PrintDefinitions.PLATCA_DEF_SUFFIX;
            }
            // If the suffixed definition is missing, the bare receiptType is tried. An error is
            // raised only when both are missing, and its message names both candidates.
            if (!Definitions.ContainsKey(definitionName))
            {
                if (!Definitions.ContainsKey(dataMessage.receiptType))
                {
                    throw new TaxisDrvException(TaxisDrvServerError.Tlaceniesengine, "Chýba tlačová definícia: " + definitionName + " a projde." + dataMessage.receiptType);
                }
                definitionName = dataMessage.receiptType;
            }
            PrintDefinition pd = Definitions[definitionName];
            return GenerateHTML(pd, printSettings, dataMessage, id, kopia, fullHTML);
        }
        #endregion publicMethods

        #region generators
        /// <summary>
        /// Closes only body and html. Callers invoke it solely when fullHTML is true, which pairs
        /// it with AppendHtmlHeader.
        /// </summary>
        internal static void AppendHtmlFooter(StringBuilder sb)
        {
            sb.Append("</body></html>");
        }
        internal static void AppendHtmlHeader(StringBuilder sb, PrintDefinition pd, PrintSettings settings)
        {
            string width = pd.Width;
            if (String.IsNullOrEmpty(width))
                width = settings.Width;
            sb.AppendLine("<!DOCTYPE html PUBLIC \"-//W3C//DTD XHTML 1.0 Transitional//EN\" \"http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd\">");
            sb.AppendLine("<html xmlns=\"http://www.w3.org/1999/xhtml\"> <head>");
            sb.AppendLine(" <meta http-equiv=\"Content-Type\" content=\"text/html; charset=utf-8\" />");
            sb.AppendLine(" <title>Fiskalna pokladnica</title>");
            sb.AppendLine(" <style type=\"text/css\">");
            sb.AppendLine(" html,body{ width: " + width + "; margin: 0px; padding: 0px; }");
            // Each NodeDef with a non-empty HtmlStyle becomes a CSS rule whose selector is its
            // dictionary key. Defs without a style add nothing.
            foreach (KeyValuePair<string, PrintSettings.NodeDef> item in settings.NodeDefs)
            {
                if (!String.IsNullOrEmpty(item.Value.HtmlStyle))
                {
                    sb.Append(" ");
                    sb.AppendLine(item.Key + " { " + item.Value.HtmlStyle + " } ");
                }
            }
            sb.AppendLine(" </style> </head> ");
            sb.AppendLine(" <body>");
            // The ShowWin span tells the user which browser shrink percentage,
            // TaxisDrvConst.FONT_SIZE_PERCENTAGE_SMALL, the layout expects.
            sb.AppendLine("<span class='ShowWin'>Nezabudni správne nastaviť 'Upraviť stránku'->'Zmenšenie' v prehliadači na '" + TaxisDrvConst.FONT_SIZE_PERCENTAGE_SMALL + "%'.</span>");
        }
        #endregion generators

        #region HTML
        /// <summary>
        /// Renders typed objects instead of a DataMessage. The header and footer each get their own
        /// data object, and each item picks its section by the simple name of its runtime type. It
        /// reads no loaded Definitions, and it skips items whose type has no section rather than
        /// throwing.
        /// </summary>
        public string GenerateHTML(PrintDefinition pd,
            PrintSettings printSettings,
            WebClient.IdentityData id,
            PrintParams customParams,
            object headerData,
            SysStd.IEnumerable<object> itemData,
            object footerData,
            bool fullHTML)
        {
            StringBuilder sb = new StringBuilder();

            string width = pd.Width;
            if (String.IsNullOrEmpty(width))
                width = printSettings.Width;

            #region head
            if (fullHTML)
                AppendHtmlHeader(sb, pd, printSettings);
            sb.AppendLine("<div style=\"font-family: " + width + "; font-size: 0.01em;\">");
            #endregion head

            #region body
            if (pd.Header != null)
            {
                sb.Append(pd.Header.GetContentSimple(pd, customParams, id, printSettings, headerData, false, false));
            }
            if (itemData != null)
            {
                foreach (object item in itemData)
                {
                    Type dataType = item.GetType();
                    // Items whose Type.Name has no matching section produce no output and raise no
                    // error.
                    if (pd.Items.ContainsKey(dataType.Name))
                        sb.Append(pd.Items[dataType.Name].GetContentSimple(pd, customParams, id, printSettings, item, false, false));
                }
            }
            if (pd.Footer != null)
            {
                sb.Append(pd.Footer.GetContentSimple(pd, customParams, id, printSettings, footerData, false, false));
            }
            #endregion body

            sb.Append("</div>"); //div
            if (fullHTML)
                AppendHtmlFooter(sb);

            return sb.ToString();
        }
        /// <summary>
        /// Main receipt renderer. It picks a document label, may rebuild the void-line text, and
        /// renders BeforeHeader, Header, AfterHeader, the items, BeforeFooter, Footer and
        /// AfterFooter in that order. For receipts it then inserts the void-line text after every
        /// second line break.
        /// </summary>
        public string GenerateHTML(PrintDefinition pd, PrintSettings printSettings, WebClient.DataMessage dataMessage, WebClient.IdentityData id, bool kopia, bool fullHTML)
        {
            StringBuilder sb = new StringBuilder();
            // The suffix appended to the document label when printing a copy.
            string vlozKopie = kopia ? " KOPIA" : String.Empty;
            string width = pd.Width;
            if (String.IsNullOrEmpty(width))
                width = printSettings.Width;

            int footerstart = 0;

            #region head
            if (fullHTML)
                AppendHtmlHeader(sb, pd, printSettings);
            sb.AppendLine("<div style=\"font-family: " + width + "; font-size: 0.01em;\">");
            #endregion head

            #region body
            bool idChanged = false;
            string typ = string.Empty;
            // An empty receiptId marks a blank print for every type except receipts. Receipts are
            // always labelled and interleaved, even without an id.
            if (String.IsNullOrEmpty(dataMessage.receiptId) && dataMessage.receiptType != TaxisDrvConst.DOC_TYPE_RECEIPT)
            {
                typ = "Prázdna tlač" + vlozKopie;
            }
            else
            {
                // Detail attachments get a label only for copies or blank messages. Any type not
                // matched below leaves typ empty.
                if (TaxisDrvConst.DOC_TYPE_DETAIL_PRIVODKA.Equals(dataMessage.receiptType))
                {
                    if (kopia || dataMessage.blank)
                    {
                        typ = "Príloha" + vlozKopie;
                    }
                }
                else if (TaxisDrvConst.DOC_TYPE_RECEIPT.Equals(dataMessage.receiptType))
                {
                    typ = "Doklad FR" + vlozKopie;
                    // Only receipts set idChanged, which drives both the void-line text and the
                    // interleaving pass below.
                    idChanged = true;
                }
                else if (TaxisDrvConst.DOC_TYPE_INVOICE.Equals(dataMessage.receiptType))
                {
                    typ = "Faktúra FV" + vlozKopie;
                }
                else if (TaxisDrvConst.DOC_TYPE_ACCOMPANY.Equals(dataMessage.receiptType))
                {
                    typ = "Pokladničný doklad P" + vlozKopie;
                }
                else if (TaxisDrvConst.DOC_TYPE_PRIJEMNY_DOKLAD.Equals(dataMessage.receiptType))
                {
                    typ = "Príjmový doklad Z" + vlozKopie;
                }
            }

            // The label is written into the message's print parameters before any section renders,
            // overwriting any earlier DOC_TYPE value.
            dataMessage.PrintParams[PrintParamTag.DOC_TYPE] = typ;

            if (idChanged)
            {
                // Centres DocNONotValid in a dash line of LineLength characters. For example,
                // LineLength 40 gives len 11, left padding to 26 characters and dash fill to 40.
                // The result is stored on the shared Definitions.Settings, so it persists into
                // later prints.
                int len = (Definitions.Settings.LineLength - 17) / 2;
                //vytvor novy text pre prazdny doklad
                Definitions.Settings.NeplatnyDokladTxt = DocNONotValid.PadLeft(len + 15, '-').PadRight(Definitions.Settings.LineLength, '-') + PrintDefinitions.NewLine;
            }
            // Records the length of the page head and opening div. The interleaving pass copies
            // this prefix untouched and counts line breaks only in the section output that
            // follows.
            footerstart = sb.Length;

            if (pd.BeforeHeader != null)
            {
                sb.Append(pd.BeforeHeader.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));
            }
            // Header and Footer are used without a null check here, so a definition rendered by
            // this overload must have both.
            sb.Append(pd.Header.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));
            if (pd.AfterHeader != null)
            {
                sb.Append(pd.AfterHeader.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));
            }

            string printItemType = null;
            for (int i = 0; i != dataMessage.items.Count; i++)
            {
                // printItemType overrides itemType when it is set. A missing section throws,
                // unlike the typed overload, which skips.
                printItemType = dataMessage.items[i].printItemType;
                if (String.IsNullOrEmpty(printItemType))
                    printItemType = dataMessage.items[i].itemType;

                if (!pd.Items.ContainsKey(printItemType))
                    throw new TaxisDrvException(TaxisDrvServerError.Tlac, "Chýba tlačová definícia pre: " + printItemType);

                sb.Append(pd.Items[printItemType].GetContent(pd, dataMessage, dataMessage.items[i], id, Definitions.Settings, kopia, idChanged));
            }

            if (pd.BeforeFooter != null)
            {
                sb.Append(pd.BeforeFooter.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));
            }

            sb.Append(pd.Footer.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));

            if (pd.AfterFooter != null)
            {
                sb.Append(pd.AfterFooter.GetContent(pd, dataMessage, null, id, Definitions.Settings, kopia, idChanged));
            }

            // Rebuilds the output so that NeplatnyDokladTxt follows every second line break of the
            // section content. For example, lines a, b, c, d, e become a, b, the text, c, d, the
            // text, e.
            if (idChanged)
            {
                int i1 = 0;
                int i2 = 0;

                string str = sb.ToString();
                sb = new StringBuilder();
                sb.Append(str, 0, footerstart);
                i1 = footerstart;
                string lineBreak = PrintDefinitions.NewLine;

                // With IgnoreCRLF the separator is the HTML break. Both self-closing spellings are
                // first normalised to <br>, so a single IndexOf search finds them all.
                if (pd.IgnoreCRLF)
                {
                    str = str.Replace("<br />", "<br>").Replace("<br/>", "<br>");
                    lineBreak = "<br>";
                }

                while (true)
                {
                    i2 = i1;
                    // Advances past two separators. If fewer than two remain, i2 becomes -1 and
                    // the tail is copied unchanged, so no void line follows a trailing single
                    // line.
                    for (int i = 0; i != 2; i++)
                    {
                        i2 = str.IndexOf(lineBreak, i2);
                        if (i2 == -1) break;
                        i2 = i2 + lineBreak.Length;
                    }

                    if (i2 == -1)
                    {
                        sb.Append(str, i1, str.Length - i1);
                        break;
                    }
                    sb.Append(str, i1, i2 - i1);
                    sb.Append(Definitions.Settings.NeplatnyDokladTxt);
                    i1 = i2;
                }
            }

            #endregion body

            // The closing div is added after interleaving, so it never counts toward line breaks.
            sb.Append("</div>"); //div
            if (fullHTML)
                AppendHtmlFooter(sb);

            return sb.ToString();
        }
        #endregion HTML

        #region print functions
        /// <summary>
        /// removes tags from html when NoHtml is set for the tag definition (used for some printers)
        /// </summary>
        /// <param name="html"></param>
        /// <returns></returns>
        public string FixHTML(string html)
        {
            // Matching is exact, including the space and PrintDefinitions.NewLine after the key,
            // so an opening tag formatted differently stays in the text.
            foreach (KeyValuePair<string, PrintSettings.NodeDef> kvp in Definitions.Settings.NodeDefs)
                if (kvp.Value.NoHtml)
                    html = html.Replace("<div " + kvp.Key + "> " + PrintDefinitions.NewLine, string.Empty);
            return html;
        }
        #endregion print functions

        #region static methods
        public string ReplaceControls(string textToPrinter)
        {
            string tagName = null;
            // Each NodeDef's start tag is replaced with its encoded on-sequence. Its end tag is
            // replaced only when the start tag was found, and defs are applied in dictionary
            // enumeration order.
            foreach (PrintSettings.NodeDef nd in Definitions.Settings.NodeDefs.Values)
            {
                tagName = nd.StartTagName;
                if (!String.IsNullOrEmpty(tagName))
                {
                    if (textToPrinter.IndexOf(tagName) > -1)
                    {
                        textToPrinter = textToPrinter.Replace(tagName, nd.PrintOnString(Definitions.Settings.Encoding));
                        tagName = nd.EndTagName;
                        if (!String.IsNullOrEmpty(tagName))
                            textToPrinter = textToPrinter.Replace(tagName, nd.PrintOffString(Definitions.Settings.Encoding));
                    }
                }
            }
            return textToPrinter;
        }
        internal static Encoding GetPrintEncoding()
        {
            // Fixed Windows-1250 code page, used as the fallback encoding in WrapBytes.
            return Encoding.GetEncoding("Windows-1250");
        }
        internal static string WrapText(string str, string control)
        {
            // Wraps str as STX, control, STX2, str, ETX only when both strings are non-empty;
            // otherwise str is returned as given.
            if (!String.IsNullOrEmpty(control) && !String.IsNullOrEmpty(str))
            {
                return STX + control + STX2 + str + ETX;
            }
            return str;
        }
        internal static byte[] WrapBytes(byte[] bytes, string control, Encoding encoding)
        {
            if (!String.IsNullOrEmpty(control))
            {
                // A null encoding falls back to Windows-1250. Markers and body are concatenated
                // into a new array, and the input array is not modified.
                if (encoding == null) encoding = TaxisDrvPrint.GetPrintEncoding();
                byte[] controlStartBytes = encoding.GetBytes(STX + control + STX2);
                byte[] controlEndBytes = encoding.GetBytes(ETX);
                return controlStartBytes.Concat(bytes).Concat(controlEndBytes).ToArray();
            }
            return bytes;
        }
        internal static byte[] StripAndWrapBytes(byte[] bytes, string control, Encoding encoding)
        {
            // Removes old marked regions before adding a new wrapper. The encoding must be
            // non-null, because StripMarkedBytes has no fallback.
            bytes = StripMarkedBytes(bytes, encoding);
            if (!String.IsNullOrEmpty(control))
            {
                return WrapBytes(bytes, control, encoding);
            }
            return bytes;
        }
        internal static byte[] StripMarkedBytes(byte[] bytes, Encoding encoding)
        {
            // Repeats until either marker is absent. Each pass removes (i2 - i) + 9 bytes starting
            // at the first STX; for example, STX at 3 and STX2 at 10 removes 16 bytes from index
            // 3.
            while (true)
            {
                int i = Common.BytesTools.IndexOf(bytes, encoding.GetBytes(STX));
                int i2 = Common.BytesTools.IndexOf(bytes, encoding.GetBytes(STX2));
                if ((i == -1) || (i2 == -1))
                    break;
                bytes = Common.BytesTools.RemoveBytes(bytes, i, (i2 - i) + 9);
            }
            return bytes;
        }
        #endregion static methods
    }
}
