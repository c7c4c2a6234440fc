/*
 * Builds one print template from its XML text and checks it against validation rules. The
 * constructor walks the XML once and sends each recognised element to a header, a footer, a keyed
 * item section, a before/after section or the free section list. Any parse or duplicate error ends
 * up as one TaxisDrvException with code 2005 that names the file. A Type beginning with "TC" marks
 * the template as a system definition, which PrintFooter reads to leave out its OKP and PKP lines.
 * The caller runs Validate and sets IgnoreCRLF after construction.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.IO;

namespace TaxisDrv.Print
{
    public class PrintDefinition
    {
        private string _fileName;
        private string _width;
        private string _type;
        /// <summary>
        /// Item sections keyed by their "type" attribute; keys are unique and non-empty because the
        /// constructor rejects empty and repeated keys.
        /// </summary>
        private Dictionary<string, PrintSection> _items;
        /// <summary>
        /// Sections from "E" elements, kept in document order; unlike the other sections, repeated
        /// elements accumulate here instead of replacing each other.
        /// </summary>
        private List<PrintSection> _freeSections;
        private PrintHeader _header = null;
        private PrintSection _beforeHeader;
        private PrintSection _afterHeader;
        private PrintFooter _footer = null;
        private PrintSection _beforeFooter;
        private PrintSection _afterFooter;
        private bool _systemDefinition = false;
        private bool _ignoreCRLF = false;

        /// <summary>
        /// definitions is handed to every section reader; filename is used only for FileName and in
        /// error text.
        /// </summary>
        public PrintDefinition(PrintDefinitions definitions, string filename, string xml)
        {
            FileName = filename;
            Items = new Dictionary<string, PrintSection>();
            FreeSections = new List<PrintSection>();
            try
            {
                using (StringReader sr = new StringReader(xml))
                using (XmlTextReader xr = new XmlTextReader(sr))
                {
                    // A null resolver keeps the reader from fetching external DTDs or entities
                    // named in the template.
                    xr.XmlResolver = null;
                    // All keeps whitespace nodes in the stream that the section readers continue
                    // reading from.
                    xr.WhitespaceHandling = WhitespaceHandling.All;
                    while (xr.Read())
                    {
                        // Only start elements are dispatched, and unknown element names fall
                        // through the switch unused. The section readers get this same reader, so
                        // the loop resumes wherever they leave it.
                        if (xr.NodeType == XmlNodeType.Element)
                        {
                            switch (xr.Name)
                            {
                                case "PrintParams":
                                    // GetAttribute returns null when the attribute is absent, so
                                    // Width and Type can stay null; Validate later rejects a null
                                    // or empty Type.
                                    Width = xr.GetAttribute("width");
                                    Type = xr.GetAttribute("type");
                                    break;
                                case "H":
                                    // A second H element replaces the first; the same holds for F,
                                    // BH, AH, BF and AF.
                                    Header = new PrintHeader(xr, definitions);
                                    break;
                                case "F":
                                    Footer = new PrintFooter(xr, definitions);
                                    break;
                                case "I":
                                    string key = xr.GetAttribute("type");
                                    if (string.IsNullOrEmpty(key))
                                        throw new Exception("individual section type of printdefinition:" + Type + " is missing.");
                                    if (Items.ContainsKey(key))
                                        throw new Exception("individual section type of printdefinition " + key + " in printdefinitions:" + Type + " is duplicated.");
                                    Items.Add(key, PrintSection.ReadFromXml(key, xr, definitions));
                                    break;
                                case "BH":
                                    BeforeHeader = PrintSection.ReadFromXml("BH", xr, definitions);
                                    break;
                                case "AH":
                                    AfterHeader = PrintSection.ReadFromXml("AH", xr, definitions);
                                    break;
                                case "BF":
                                    BeforeFooter = PrintSection.ReadFromXml("BF", xr, definitions);
                                    break;
                                case "AF":
                                    AfterFooter = PrintSection.ReadFromXml("AF", xr, definitions);
                                    break;
                                case "E":
                                    FreeSections.Add(PrintSection.ReadFromXml("E", xr, definitions));
                                    break;
                            }
                        }
                    }
                }
            }
            catch (System.Exception ex)
            {
                // Every failure inside the parse, including the missing-key and duplicate
                // exceptions above, is rewrapped with code 2005, so callers see a single error
                // kind that carries the file name.
                throw new TaxisDrvException(2005, "XMLParseException in PrintDefinition " + filename + ": " + ex.Message);
            }

            // Example: Type "TC01" sets SystemDefinition; "XTC" or a null Type leaves it false.
            if (!string.IsNullOrEmpty(Type) && Type.StartsWith("TC"))
                SystemDefinition = true;
        }

        /// <summary>
        /// Print definition file name
        /// </summary>
        public string FileName
        {
            get { return _fileName; }
            set { _fileName = value; }
        }
        /// <summary>
        /// definition width
        /// </summary>
        public string Width
        {
            get { return _width; }
            set { _width = value; }
        }

        /// <summary>
        /// definition type
        /// </summary>
        public string Type
        {
            get { return _type; }
            set { _type = value; }
        }

        /// <summary>
        /// definitions (line typs)
        /// </summary>
        public Dictionary<string, PrintSection> Items
        {
            get { return _items; }
            set { _items = value; }
        }

        public List<PrintSection> FreeSections
        {
            get { return _freeSections; }
            set { _freeSections = value; }
        }

        public PrintHeader Header
        {
            get { return _header; }
            set { _header = value; }
        }
        
        public PrintSection BeforeHeader
        {
            get { return _beforeHeader; }
            set { _beforeHeader = value; }
        }

        public PrintSection AfterHeader
        {
            get { return _afterHeader; }
            set { _afterHeader = value; }
        }

        public PrintFooter Footer
        {
            get { return _footer; }
            set { _footer = value; }
        }

        public PrintSection BeforeFooter
        {
            get { return _beforeFooter; }
            set { _beforeFooter = value; }
        }

        public PrintSection AfterFooter
        {
            get { return _afterFooter; }
            set { _afterFooter = value; }
        }

        public bool SystemDefinition
        {
            get { return _systemDefinition; }
            set { _systemDefinition = value; }
        }

        /// <summary>
        /// Copied from PrintSettings.IgnoreCRLF by PrintDefinitions after construction; the
        /// constructor itself never sets it.
        /// </summary>
        public bool IgnoreCRLF
        {
            get { return _ignoreCRLF; }
            set { _ignoreCRLF = value; }
        }

        /// <summary>
        /// Checks run in a fixed order (type, header, items, footer), and the first failure throws
        /// TaxisDrvException 2004; success returns nothing. A rule group that is null or empty in
        /// validatioDef is skipped, so a missing Header or Footer is an error only when rules for
        /// it exist.
        /// </summary>
        public void Validate(PrintSettings.ValidationDef validatioDef)
        {
            if (string.IsNullOrEmpty(Type))
                throw new TaxisDrvException(2004, "Missing type attribute in " + FileName + " template");
            string err = null;
            if (validatioDef.Header != null && validatioDef.Header.Length > 0)
            {
                if (Header == null)
                    throw new TaxisDrvException(2004, "Missing header section in '" + Type + "' template type");

                // Section Validate reports problems as a string; null or empty means the section
                // passed.
                err = Header.Validate(validatioDef.Header);
                if (!string.IsNullOrEmpty(err))
                    throw new TaxisDrvException(2004, "Template error for '" + Type + "' template type: " + err);
            }
            if (validatioDef.Item != null && validatioDef.Item.Length > 0)
            {
                // Each item is first checked against the rules shared by all items, then against
                // rules registered for its own key in ItemTypes, if there are any. Example: with
                // ItemTypes holding "A", item "A" gets both checks and item "B" only the shared
                // one.
                foreach (KeyValuePair<string, PrintSection> kvpValue in Items)
                {
                    err = kvpValue.Value.Validate(validatioDef.Item);
                    if (!string.IsNullOrEmpty(err))
                        throw new TaxisDrvException(2004, "Template error for '" + Type + "' template type, section '" + kvpValue.Key + "': " + err);

                        if (validatioDef.ItemTypes.ContainsKey(kvpValue.Key))
                        {
                            err = kvpValue.Value.Validate(validatioDef.ItemTypes[kvpValue.Key]);
                            if (!string.IsNullOrEmpty(err))
                                throw new TaxisDrvException(2004, "Template error for '" + Type + "' template type, section '" + kvpValue.Key + "': " + err);
                        }
                }
            }
            if (validatioDef.Footer != null && validatioDef.Footer.Length > 0)
            {
                if (Footer == null)
                    throw new TaxisDrvException(2004, "Missing footer section in '" + Type + "' template type");
                err = Footer.Validate(validatioDef.Footer);
                if (!string.IsNullOrEmpty(err))
                    throw new TaxisDrvException(2004, "Template error for '" + Type + "' template type footer: " + err);
            }
        }
    }
}
