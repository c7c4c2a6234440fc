/*
 * Parses an XML printer settings document into one PrintSettings object that holds the text
 * encoding, printer type, cash drawer mode, line format, QR code options, and dictionaries of
 * node, validation, payment and mailing definitions. The constructor walks the XML with a single
 * forward-only reader and hands each recognised element either to the XmlReader constructor of the
 * matching nested type or to LoadValidations, which consumes the reader up to the closing
 * Validations tag before the outer loop resumes. Every failure during loading surfaces from the
 * constructor as a TaxisDrvException with code 2008. After loading, ResolveFieldValue and
 * MapDecimalToCode turn placeholder keys and numeric category codes into fixed captions or into
 * payment names and currencies. NodeDef instances supply the raw byte sequences written around
 * printed nodes.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Xml;
using System.IO;
using System.Data;
using System.Globalization;
using TaxisDrv.CHDU;

namespace TaxisDrv.Print
{
    /// <summary>
    /// Print settings.
    /// This class encapsulates all the print definitions read from a settings file.
    /// </summary>
    public partial class PrintSettings
    {
		/// <summary>
		/// Static, so every instance shares it. It has no columns or rows and serves as the
		/// expression evaluator behind Eval through DataTable.Compute.
		/// </summary>
		static DataTable ms_dtInvoices = new DataTable();
		
		/// <summary>
		/// Cultural invariant culture info
		/// </summary>
		internal static readonly CultureInfo englishCulture = CultureInfo.GetCultureInfo(1033);

		/// <summary>
		/// Caption for cash invoice
		/// </summary>
		static readonly string msc_CashInvoiceCaption	 = "HOTOVOSTNÍ PRODEJ";

		/// <summary>
		/// Caption for credit invoice
		/// </summary>
		static readonly string msc_CreditInvoiceCaption  = "BEZHOTOVOSTNÍ PRODEJ";

		/// <summary>
		/// Caption for other invoice
		/// </summary>
		static readonly string msc_OtherInvoiceCaption		= "POŽITÍ";

		/// <summary>
		/// Caption for stamp on invoice.
		/// </summary>
		static readonly string msc_StampCaption			= "RAZÍTKO";

		/// <summary>
		/// Caption for invalid invoice.
		/// </summary>
		static readonly string msc_InvalidInvoiceCaption = "NEGATIVNÍ ÚČTENKA";

		/// <summary>
		/// Caption for checksum.
		/// </summary>
		static readonly string msc_ChecksumCaption		= "KONTROLNÍ SOUČET";

		/// <summary>
		/// Code of a cash invoice
		/// </summary>
		static readonly double msc_CashInvoice			= 0;

		/// <summary>
		/// Code of a credit invoice
		/// </summary>
		static readonly double msc_CreditInvoice		= 10;

		/// <summary>
		/// Code of an other invoice
		/// </summary>
		static readonly double msc_OtherInvoice			= 20;

		/// <summary>
		/// Decimal places for item quantities. It stays 4 unless the SettingsPrint element supplies
		/// QuantityPrecision, and the constructor resets any value outside 0 to 4 back to 4.
		/// </summary>
		int quantityPrecision = 4;
        /// <summary>
        /// Filled by LoadValidations from the DateTimeFormat attribute of the Validations element.
        /// It becomes null when that attribute is absent and stays empty if LoadValidations never
        /// runs.
        /// </summary>
        string ms_ValidationDateTimeFormat = string.Empty;

        /// <summary>
        /// Line length. How many chars per line.
        /// </summary>
        private int m_LineLength;
        /// <summary>
        /// Set from the LineLength attribute of the Format element, with 40 when that attribute is
        /// missing or empty. It stays 0 when the document has no Format element at all.
        /// </summary>
        public int LineLength
        {
            get { return m_LineLength;  }
            set { m_LineLength = value; }
        }

        /// <summary>
        /// Approximate printed width in cm.
        /// </summary>
        private string m_Width;
        /// <summary>
        /// Kept as text. It is "6" when the Format element omits Width and null when there is no
        /// Format element.
        /// </summary>
        public string Width
        {
            get { return m_Width; }
            set { m_Width = value; }
        }

        /// <summary>
        /// Number of decimal places of item quantities (0 to 4, default 4).
        /// </summary>
        public int QuantityPrecision
        {
            // Has no setter; the value comes only from the constructor's handling of the
            // QuantityPrecision attribute.
            get { return quantityPrecision; }
        }


        private string m_NeplatnyDokladTxt;
        /// <summary>
        /// Text printed for an invalid document.
        /// </summary>
        public string NeplatnyDokladTxt
        {
            get { return m_NeplatnyDokladTxt;  }
            set { m_NeplatnyDokladTxt = value; }
        }

		/// <summary>
		/// Kept as text. It is "4" when the QRCode element lacks DotSize and null when the document
		/// has no QRCode element.
		/// </summary>
		private string m_QRCodeDotSize;
        /// <summary>
        /// Dot size of the QR code.
        /// </summary>
        public string QRCodeDotSize
        {
            get { return m_QRCodeDotSize; }
            set { m_QRCodeDotSize = value; }
        }

        /// <summary>
        /// The constructor sets this to empty before parsing, so it is an empty string rather than
        /// null when the document has no QRCode element.
        /// </summary>
        private string m_QRPrefix;
        /// <summary>
        /// QR code prefix text.<br />
        /// In the printout before the content of the QR code.<br />
        /// A line feed is appended when the prefix does not end with one.
        /// </summary>
        public string QRPrefix
        {
            get { return m_QRPrefix; }
            set { m_QRPrefix = value; }
        }

        /// <summary>
        /// Read by the constructor only when QRCodePrintMode is Image, so in Printer mode it stays
        /// 0.
        /// </summary>
        private ushort m_QRCodePrintDotSize;
        /// <summary>
        /// Dot size of the QR code, used only when printing the QR code in image format.<br />
        /// Values less than 5 are raised to 5.
        /// </summary>
        public ushort QRCodePrintDotSize
        {
            get { return m_QRCodePrintDotSize; }
            set { m_QRCodePrintDotSize = value; }
        }

        /// <summary>
        /// Like QRCodePrintDotSize, this is read only in Image mode. It stays 0 when the attribute
        /// is missing, and no minimum is applied.
        /// </summary>
        private ushort m_QRCodePrintDensity;
        /// <summary>
        /// Print density of the QR code, used only when printing the QR code in image format.
        /// </summary>
        public ushort QRCodePrintDensity
        {
            get { return m_QRCodePrintDensity; }
            set { m_QRCodePrintDensity = value; }
        }

        /// <summary>
        /// Enumeration of print modes of the QR code.<br />
        /// Default is using the QR code printing feature of the printer.
        /// Also possible is to print the QR code by printing a custom graphic that is transferred to the printer.
        /// </summary>
        public enum QRCodePrintModeVariants
        {
            /// <summary>
            /// Printing using the print functions of the printer.
            /// </summary>
            Printer,

            /// <summary>
            /// Printing the QR code as an image.
            /// </summary>
            Image
        }

        /// <summary>
        /// Stays at Printer, the first member with value 0, when the QRCode element or its
        /// QRCodePrintMode attribute is absent.
        /// </summary>
        private QRCodePrintModeVariants m_QRCodePrintMode;
        /// <summary>
        /// Printing mode of the QR code.
        /// </summary>
        public QRCodePrintModeVariants QRCodePrintMode
        {
            get { return m_QRCodePrintMode; }
            set { m_QRCodePrintMode = value; }
        }

        /// <summary>
        /// Keyed by NodeDef.Name. AddNode uses Dictionary.Add, so a second Node element with the
        /// same Name throws ArgumentException, which the constructor rewraps as TaxisDrvException
        /// 2008.
        /// </summary>
        private Dictionary<string, NodeDef> m_NodeDefs;
        /// <summary>
        /// Node definitions.  The node is a piece of the HTML text.
        /// </summary>
        public Dictionary<string, NodeDef> NodeDefs
        {
            get { return m_NodeDefs; }
            set { m_NodeDefs = value; }
        }

        /// <summary>
        /// Keyed by ValidationDef.Type. LoadValidations clears it first, so a later Validations
        /// element replaces every entry loaded by an earlier one.
        /// </summary>
        private Dictionary<string, ValidationDef> m_Validation;
        /// <summary>
        /// Definition of the printing the Header, the Footer and the Body of the invoice.
        /// </summary>
        public Dictionary<string, ValidationDef> Validations
        {
            get { return m_Validation; }
            set { m_Validation = value; }
        }

        private PaymentDefs m_Payments;
        /// <summary>
        /// Payment definitions.
        /// </summary>
        public PaymentDefs Payments
        {
            get { return m_Payments; }
            set { m_Payments = value; }
        }

        private MailingDefs m_Mailings;
        /// <summary>
        /// Mailing definitions for possible e-mail sending.
        /// </summary>
        public MailingDefs Mailings
        {
            get { return m_Mailings; }
            set { m_Mailings = value; }
        }

        /// <summary>
        /// Adds a node definition to a list
        /// </summary>
        /// <param name="node">Node definition</param>
        protected void AddNode(NodeDef node)
        {
            // A Node element without a Name attribute yields a null key, which Dictionary.Add
            // rejects with ArgumentNullException.
            m_NodeDefs.Add(node.Name, node);
        }

        /// <summary>
        /// Null or empty text returns defVal; otherwise Convert.ToInt32 parses the text. For
        /// LineLength, a missing attribute gives 40 and "48" gives 48, while "48px" throws
        /// FormatException and a value beyond the int range throws OverflowException.
        /// </summary>
        private int GetIntValue(string s, int defVal)
        {
            if (string.IsNullOrEmpty(s))
                return defVal;

            return Convert.ToInt32(s);
        }

		/// <summary>
		/// Set from the Encoding attribute of SettingsPrint, with windows-1250 when that attribute
		/// is missing. It stays null when the document has no SettingsPrint element.
		/// </summary>
		private System.Text.Encoding m_Encoding;
		/// <summary>
		/// Encoding
		/// </summary>
		public System.Text.Encoding Encoding
		{
			get { return m_Encoding; }
			set { m_Encoding = value; }
		}

        /// <summary>
        /// Drives the choice of LineBreak in the constructor; it defaults to false when
        /// SettingsPrint omits IgnoreCRLF.
        /// </summary>
        private bool ms_bIgnoreCRLF;
        public bool IgnoreCRLF
        {
            get { return ms_bIgnoreCRLF; }
            set { ms_bIgnoreCRLF = value; }
        }

        /// <summary>
        /// An empty string when IgnoreCRLF is true, otherwise PrintDefinitions.NewLine. It stays
        /// null when the document has no SettingsPrint element.
        /// </summary>
        private string ms_lineBreak;
        public string LineBreak
        {
            get { return ms_lineBreak; }
            set { ms_lineBreak = value; } 
        }


        /// <summary>
        /// Stays Epson, the first member with value 0, when SettingsPrint has no Printer attribute.
        /// </summary>
        private PrinterType m_nPrinter;
        public PrinterType Printer
        {
            get { return m_nPrinter;  }
            set { m_nPrinter = value; }
        }

        /// <summary>
        /// The constructor assigns SlotA when SettingsPrint lacks CashDrawerMode.
        /// </summary>
        private ECashDrawerMode m_ECashDrawerMode;
        public ECashDrawerMode ECashDrawerMode
        {
            get { return m_ECashDrawerMode;  }
            set { m_ECashDrawerMode = value; }
        }

		/// <summary>
		/// Computes an evaluation
		/// </summary>
		/// <param name="expression">Expression</param>
		/// <returns>Evaluated expression</returns>
		static private object Eval(string expression)
		{
			// Compute uses DataColumn expression syntax with no row filter. Expressions made only
			// of literals and operators still evaluate, so "2*3" yields 6 and "10 > 5" yields
			// true. Column references cannot resolve because the table defines no columns.
			return ms_dtInvoices.Compute(expression, null);
		}

        /// <summary>
        /// Loads a validation definition from a file.
        /// </summary>
        /// <param name="xr">Document</param>
        public void LoadValidations(XmlReader xr)
        {
            // Precondition: the reader is on the Validations start element; otherwise the method
            // returns without moving the reader. On a normal exit the reader sits on the matching
            // end element, so the caller's Read loop continues after it.
            if (xr.LocalName != "Validations") return;

            // Discards definitions from any earlier Validations element before the new ones are
            // added.
            Validations.Clear();

            //Get Global DT Format for the Validation section
            ms_ValidationDateTimeFormat = xr.GetAttribute("DateTimeFormat");

            // Ends at the closing Validations tag, or when Read returns false if the document ends
            // first.
            while (xr.Read())
            {
                switch (xr.NodeType)
                {
                    case XmlNodeType.Element  :
                        // ValidationDef reads only attributes and does not advance the reader. Any
                        // elements nested inside a Validation element are therefore visited by
                        // this loop and ignored unless they are themselves named Validation.
                        if (xr.LocalName == "Validation")
                        {
                            ValidationDef vd = new ValidationDef(xr);
                            // Dictionary.Add throws ArgumentException when two Validation elements
                            // share a Type and ArgumentNullException when Type is missing.
                            Validations.Add(vd.Type, new ValidationDef(xr));
                        }
                        break;

                    case XmlNodeType.EndElement :
                        // End tags of individual Validation elements fall through; only the
                        // closing Validations tag ends the method.
                        if (xr.LocalName == "Validations")
                        {
                            return;
                        }
                        break;                        
                }
            }
        }

        /// <summary>
        /// Maps placeholder keys to text. HASHMAP1 to HASHMAP6 return the fixed captions. HASHMAP7
        /// to HASHMAP16 alternate between payment name (odd keys) and currency (even keys) for
        /// payment indices 1 to 5; for example, HASHMAP11 gives the name and HASHMAP12 the currency
        /// of payment 3. Matching is exact and case-sensitive, and any other key, including null,
        /// returns null.
        /// </summary>
        internal string ResolveFieldValue(string key)
        {
            switch (key)
            {
                case ("HASHMAP1"):
                    {
                        return msc_CreditInvoiceCaption;
                    }                    
                case ("HASHMAP2"):
                    {
                        return msc_InvalidInvoiceCaption;                        
                    }

                case ("HASHMAP3"):
                    {
                        return msc_OtherInvoiceCaption;
                    }
                case ("HASHMAP4"):
                    {
                        return msc_ChecksumCaption;
                    }
                case ("HASHMAP5"):
                    {
                        return msc_CashInvoiceCaption;
                    }
                case ("HASHMAP6"):
                    {
                        return msc_StampCaption;
                    }
                    

                // GetPayment does not return null for indices 1 to 5. An index without a Payment
                // element yields a fresh default whose Payment and Currency are empty strings, so
                // these cases then return "" rather than null.
                case ("HASHMAP7"):
                    {
                        return Payments.GetPayment(1).Payment;
                    }                    
                case ("HASHMAP8"):
                    {
                        return Payments.GetPayment(1).Currency;
                    }                   

                case ("HASHMAP9"):
                    {
                        return Payments.GetPayment(2).Payment;
                    }                   
                case ("HASHMAP10"):
                    {
                        return Payments.GetPayment(2).Currency;
                    }                    

                case ("HASHMAP11"):
                    {
                        return Payments.GetPayment(3).Payment;
                    }                    
                case ("HASHMAP12"):
                    {
                        return Payments.GetPayment(3).Currency;
                    }
                    

                case ("HASHMAP13"):
                    {
                        return Payments.GetPayment(4).Payment;
                    }
                    
                case ("HASHMAP14"):
                    {
                        return Payments.GetPayment(4).Currency;
                    }                   

                case ("HASHMAP15"):
                    {
                        return Payments.GetPayment(5).Payment;
                    }
                    
                case ("HASHMAP16"):
                    {
                        return Payments.GetPayment(5).Currency;
                    }  
                
                default:
                    {
                        return null;
                    }
            }
        }

		/// <summary>
		/// Translates a 0-10-20 code into an invoice category caption
		/// </summary>
		internal string MapDecimalToCode(string str)
		{
			// Parses with englishCulture (LCID 1033), so "10.0" reads as ten whatever the machine
			// culture. A null string converts to 0 and so selects the cash caption, while
			// non-numeric text throws FormatException. The comparisons are exact: 0 gives cash, 10
			// gives credit and 20 gives other, while "15" or "10.5" fall through to the fixed text
			// in the last branch.
			double d = Convert.ToDouble(str, englishCulture);

			if (d == msc_OtherInvoice)
			{
				return msc_OtherInvoiceCaption;
			}
			else if (d == msc_CashInvoice)
			{
				return msc_CashInvoiceCaption;
			}
			else if (d == msc_CreditInvoice)
			{
				return msc_CreditInvoiceCaption;
			}
			else
				return "Neplatný doklad";
		}

        /// <summary>
        /// Holds the Document, MailTo and Subject attributes of one Mail element exactly as read,
        /// with null for any that are missing. The constructor reads only attributes and leaves the
        /// reader where it was.
        /// </summary>
        public class MailDef
        {
            private string m_Document;
            private string m_MailTo;
            private string m_Subject;
            

            internal MailDef(XmlReader xr)
            {
                Document = xr.GetAttribute("Document");
                MailTo = xr.GetAttribute("MailTo");
                Subject = xr.GetAttribute("Subject");
            }                      

            public string Document
            {
                get
                {
                    return m_Document;
                }
                set
                {
                    m_Document = value;
                }

            }

            public string MailTo
            {
                get
                {
                    return m_MailTo;
                }
                set
                {
                    m_MailTo = value;
                }

            }

            public string Subject
            {
                get
                {
                    return m_Subject;
                }
                set
                {
                    m_Subject = value;
                }
            }
        }

        /// <summary>
        /// Mailing definitions.
        /// </summary>
        public class MailingDefs
        {
            /// <summary>
            /// Keyed by MailDef.Document with the default case-sensitive string comparer.
            /// </summary>
            Dictionary<string, MailDef> definitions;

            public MailingDefs()
            {
                definitions = new Dictionary<string, MailDef>();
            }
            internal void AddMailDef(MailDef def)
            {
                // A repeated Document throws a plain Exception naming it, which the settings
                // constructor rewraps as code 2008. A Mail element without Document gives a null
                // key, and ContainsKey then throws ArgumentNullException.
                if (definitions.ContainsKey(def.Document))
                    throw new Exception(string.Format("Duplicitní položka v seznamu mailingu:{0}", def.Document));

                definitions.Add(def.Document, def);
            }

            /// <summary>
            /// Returns null when no Mail element names the document, so callers either check
            /// ExistsMailForDocument first or test for null. A null document argument throws
            /// ArgumentNullException.
            /// </summary>
            public MailDef GetMailDefForDocument(string document)
            {
                if (definitions.ContainsKey(document))
                    return definitions[document];
                else
                    return null;
            }

            public bool ExistsMailForDocument(string document)
            {
                return definitions.ContainsKey(document);
            }
        }

        /// <summary>
        /// Definition of one node of the HTML text.
        /// </summary>
        public class NodeDef
        {
            private string m_Name;
            private string m_HtmlStyle;
            private bool m_NoHtml;
            private bool m_NoPrint;
            /// <summary>
            /// PrintOn and PrintOff hold the raw bytes written before and after the node. Each
            /// stays null when its attribute is missing or empty, and that null drives
            /// StartTagName, EndTagName, PrintStart and PrintEnd.
            /// </summary>
            private byte[] m_PrintOn;
            private byte[] m_PrintOff;

            public NodeDef(XmlReader xr)
            {
                string att;

                att = xr.GetAttribute("Name");
                Name = att;

				att = xr.GetAttribute("Encoding");
				// Only the exact, case-sensitive value "ascii" switches both PrintOn and PrintOff
				// to text encoding. Any other value, or no Encoding attribute, sends them through
				// Html2Printer.HexStringToBytes.
				bool isAscii = att == "ascii";

                att = xr.GetAttribute("PrintOn");
                // In ascii mode, Substring(1) drops the first character before encoding, so "xAB"
                // stores the bytes of "AB" and a one-character value stores an empty array rather
                // than null. Encoding.ASCII replaces non-ASCII characters with '?'.
                if (!string.IsNullOrEmpty(att))
                {
                    if (isAscii)
                        PrintOn = System.Text.Encoding.ASCII.GetBytes(att.Substring(1));
                    else
						PrintOn = Html2Printer.HexStringToBytes(att);
                }

                att = xr.GetAttribute("PrintOff");
                if (!string.IsNullOrEmpty(att))
                {
                    if (isAscii)
                        PrintOff = System.Text.Encoding.ASCII.GetBytes(att.Substring(1));
                    else
						PrintOff = Html2Printer.HexStringToBytes(att);
                }
                
                HtmlStyle = xr.GetAttribute("HtmlStyle");

                // NoHtml and NoPrint stay false unless given. Convert.ToBoolean accepts only
                // "true" or "false", ignoring case and surrounding whitespace, so a value such as
                // "1" throws FormatException.
                att = xr.GetAttribute("NoHtml");
                if (!string.IsNullOrEmpty(att))
                    NoHtml = Convert.ToBoolean(att);

                att = xr.GetAttribute("NoPrint");
                if (!string.IsNullOrEmpty(att))
                    NoPrint = Convert.ToBoolean(att);
            }

            public string Name
            {
                get { return m_Name;  }
                set { m_Name = value; }
            }

            public string HtmlStyle
            {
                get { return m_HtmlStyle;  }
                set { m_HtmlStyle = value; }
            }

            public bool NoHtml
            {
                get { return m_NoHtml;  }
                set { m_NoHtml = value; }
            }

            public bool NoPrint
            {
                get { return m_NoPrint;  }
                set { m_NoPrint = value; }
            }

            /// <summary>
            /// HTML node marked with character array before printing
            /// </summary>
            public byte[] PrintOn
            {
                get { return m_PrintOn; }
                set { m_PrintOn = value; }
            }

            /// <summary>
            /// HTML node marked with character array after printing
            /// </summary>
            public byte[] PrintOff
            {
                get { return m_PrintOff; }
                set { m_PrintOff = value; }
            }

            /// <summary>
            /// Encoding.GetString throws ArgumentNullException when PrintOn is null, so call this
            /// only for nodes that define PrintOn; PrintOffString below has the same requirement
            /// for PrintOff.
            /// </summary>
            public string PrintOnString(System.Text.Encoding enc)
            {
                return enc.GetString(PrintOn);
            }

            public string PrintOffString(System.Text.Encoding enc)
            {
                return enc.GetString(PrintOff);
            }

            /// <summary>
            /// Node start tag name
            /// </summary>
            public string StartTagName
            {
                // Only PrintOff decides the tag shape; PrintOn plays no part. For Name "B" with
                // PrintOff set, the start tag is "<B>" and EndTagName is "</B>". Without PrintOff
                // the node is standalone: the start tag is "<B/>" and EndTagName is null.
                get 
                {
                    if (PrintOff == null)                    
                        return "<" + Name +"/>";                    
                    else
                        return "<" + Name + ">";                               
                }
            }
            /// <summary>
            /// End tag name
            /// </summary>
            public string EndTagName
            {
                get
                {
                    if (PrintOff == null)
                        return null;
                    else
                        return "</" + Name + ">";                    
                }
            }

            /// <summary>
            /// Write on the stream PrintOn if it's node is initialized
            /// </summary>
            /// <param name="ms">Memory stream</param>
            /// <returns>true - node was printed, false - node was not printed, if printOn character array is null</returns>
            public bool PrintStart(MemoryStream ms)
            {
                // Writes PrintOn at the stream's current position. When PrintOn is null it writes
                // nothing and returns false; PrintEnd does the same with PrintOff.
                if (PrintOn != null)
                {
                    ms.Write(PrintOn, 0, PrintOn.Length);
                    return true;
                }
                else
                    return false;
            }
            /// <summary>
            /// Write on the stream PrintOff if it's node is initialized
            /// </summary>
            /// <param name="ms">Memory stream</param>
            /// <returns>true - node was printed, false - node was not printed, if printOff character array is null</returns>
            public bool PrintEnd(MemoryStream ms)
            {
                if (PrintOff != null)
                {
                    ms.Write(PrintOff, 0, PrintOff.Length);
                    return true;
                }
                else
                    return false;
            }
        }




        /// <summary>
        /// All setters are private, so a PaymentDef is fixed once one of its two constructors
        /// finishes. Both constructors allow only Index values 1 to 5.
        /// </summary>
        public class PaymentDef
        {
            private int m_Index;
            private string m_Payment;
            private string m_Currency;
            private int m_DecimalPlaces;
            private bool m_ChangeMoney;

            public PaymentDef(int index)
            {
                SetIndex(index);

                // Any index outside 1 to 5, such as 0 or 6, throws TaxisDrvException 2011.
                if (index < 1 || index > 5)
                    throw new TaxisDrvException(2011, string.Format("Nepodporovaný index formy úhrady{0}", index));

                SetPayment(string.Empty);
                SetCurrency(string.Empty);
                SetDecimalPlaces(2);
            }

            /// <summary>
            /// Initializes a new instance of class PaymentDef and loads parameters from a printer settings file.
            /// </summary>
            /// <param name="xr">XmlReader of the settings file.</param>
            internal PaymentDef(XmlReader xr)
            {
                int i;
                // The Index attribute must be an integer from 1 to 5. A missing or non-numeric
                // value and an out-of-range value each throw TaxisDrvException 2011, which the
                // settings constructor then rewraps as code 2008.
                if (int.TryParse(xr.GetAttribute("Index"), out i))
                {
                    if (i < 1 || i > 5)
                        throw new TaxisDrvException(2011, string.Format("Nepodporovaný index formy úhrady{0}.", i));

                    SetIndex(i);

                }
                else
                    throw new TaxisDrvException(2011, "Chybí index formy úhrady.");

                // Missing attributes leave Payment and Currency null here, unlike the empty
                // strings set by the index-only constructor.
                SetPayment(xr.GetAttribute("Payment"));
                SetCurrency(xr.GetAttribute("Currency"));

                int decimalPlaces;
                // Any integer is accepted, including negative ones. A missing or non-integer
                // attribute gives 2.
                if (int.TryParse(xr.GetAttribute("DecimalPlaces"), out decimalPlaces))
				{
                    SetDecimalPlaces(decimalPlaces);
				}
                else
                    SetDecimalPlaces(2);

                // Payment index 1 always allows change; its change attribute is not read.
                if (Index == 1)
                    SetChangeMoney(true);
                else
                {

                    // For indices 2 to 5, the change attribute is tried first as a boolean
                    // ("False" gives false), then as an integer (0 gives false, while 3 or -1 give
                    // true). Anything else, or a missing attribute, gives true.
                    bool bChange;
                    //Default hodnota je "True" pokud neni v nastavneni tiskarny prvek "change" a neni platba v hotovosti
                    if (bool.TryParse(xr.GetAttribute("change"), out bChange))
                    {
                        SetChangeMoney(bChange);
                    }
                    else
                    {
                        int iChange;
                        if (int.TryParse(xr.GetAttribute("change"), out iChange))
                        {
                            SetChangeMoney(iChange == 0 ? false : true);
                        }
                        else
                            SetChangeMoney(true);
                    }
                }
            }

            public int Index
            {
                get
                {
                    return m_Index;
                }
            }

            private void SetIndex(int value)
            {
                m_Index = value;
            }
            /// <summary>
            /// Actual name of the payment
            /// </summary>
            public string Payment
            {
                get
                {
                    return m_Payment;
                }
            }

            private void SetPayment(string value)
            {
                m_Payment = value;
            }

           /// <summary>
            /// Output currency of the payment
           /// </summary>
            public string Currency
            {
                get
                {
                    return m_Currency;
                }
            }

            private void SetCurrency(string value)
            {
                m_Currency = value;
            }

            /// <summary>
            /// Decimal places to print the payment
            /// </summary>
            public int DecimalPlaces
            {
                get
                {
                    return m_DecimalPlaces;
                }
            }

            private void SetDecimalPlaces(int value)
            {
                m_DecimalPlaces = value;
            }

            /// <summary>
            /// Defines whether or not the change gives out. 
            /// </summary>
            public bool ChangeMoney
            {
                get
                {
                    return m_ChangeMoney;
                }
            }

            private void SetChangeMoney(bool value)
            {
                m_ChangeMoney = value;
            }

        }
        /// <summary>
        /// Payment definitions.
        /// </summary>
        public class PaymentDefs
        {
            /// <summary>
            /// Keyed by PaymentDef.Index, so it holds at most one definition for each index from 1
            /// to 5.
            /// </summary>
            Dictionary<int, PaymentDef> paymentDefinitions;

            public PaymentDefs()
            {
                paymentDefinitions = new Dictionary<int, PaymentDef>();
            }
            internal void AddPayment(PaymentDef def)
            {
                // A second Payment element with the same Index throws ArgumentException, which the
                // settings constructor rewraps as code 2008.
                paymentDefinitions.Add(def.Index, def);
            }

            /// <summary>
            /// Find payment for concrete index
            /// </summary>
            /// <param name="index">Index of the payment</param>
            /// <returns>Payment definition</returns>
            /// <remarks>If such payment was not found, function returns PaymentDef class instance with defalt values</remarks>
            public PaymentDef GetPayment(int index)
            {
                // Missing indices get a new default object on each call that is not stored, so
                // changes in configuration are not implied by a non-null result. An index outside
                // 1 to 5 throws TaxisDrvException 2011 from the PaymentDef constructor.
                if (paymentDefinitions.ContainsKey(index))
                    return paymentDefinitions[index];
                else
                    return new PaymentDef(index);
            }

            /// <summary>
            /// Because GetPayment never yields null for valid indices, this is the way to tell a
            /// configured payment from a default one.
            /// </summary>
            public bool ExistsPayment(int index)
            {
                return paymentDefinitions.ContainsKey(index);
            }
        }

        /// <summary>
        /// Turns the comma-separated attributes of one Validation element into arrays of field
        /// names. It reads only attributes and leaves the reader position unchanged.
        /// </summary>
        public class ValidationDef
        {
            private string m_Type;
            private string[] m_Header;
            private string[] m_Footer;
            private string[] m_Item;
            private Dictionary<string, string[]> m_ItemTypes;

            public ValidationDef(XmlReader xr)
            {
                ItemTypes = new Dictionary<string, string[]>();

                string tmp;
                // Becomes the key in PrintSettings.Validations; it is null when the attribute is
                // missing.
                tmp = xr.GetAttribute("Type");
                Type = tmp;

                tmp = xr.GetAttribute("Header");
                if (!string.IsNullOrEmpty(tmp))
                {
                    // Split keeps whitespace and empty entries, so "A, B,,C" gives "A", " B", ""
                    // and "C". Header, Footer and Item stay null when their attribute is missing
                    // or empty.
                    Header = tmp.Split(',');
                }

                tmp = xr.GetAttribute("Footer");
                if (!string.IsNullOrEmpty(tmp))
                {
                    Footer = tmp.Split(',');
                }

                tmp = xr.GetAttribute("Item");
                if (!string.IsNullOrEmpty(tmp))
                {
                    Item = tmp.Split(',');
                }

                // ItemTypes is never null after construction but gets a key, named after its
                // attribute, only for each of these seven attributes that is present and
                // non-empty. Readers must therefore check with ContainsKey or TryGetValue.
                tmp = xr.GetAttribute("ItemNon");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemNon", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemTxt");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemTxt", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemFrac");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemFrac", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemGs");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemGs", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemGsTotal");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemGsTotal", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemComm");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemComm", tmp.Split(','));
                }

                tmp = xr.GetAttribute("ItemGsAttribute");
                if (!string.IsNullOrEmpty(tmp))
                {
                    ItemTypes.Add("ItemGsAttribute", tmp.Split(','));
                }
            }
            public string Type
            {
                get
                {
                    return m_Type;
                }
                set
                {
                    m_Type = value;
                }
            }

            public string[] Header
            {
                get
                {
                    return m_Header;
                }
                set
                {
                    m_Header = value;
                }
            }

            public string[] Footer
            {
                get
                {
                    return m_Footer;
                }
                set
                {
                    m_Footer = value;
                }
            }

            public string[] Item
            {
                get
                {
                    return m_Item;
                }
                set
                {
                    m_Item = value;
                }
            }

            public Dictionary<string, string[]> ItemTypes
            {
                get
                {
                    return m_ItemTypes;
                }
                set
                {
                    m_ItemTypes = value;
                }
            }
        }
		
        /// <summary>
        /// The Printer attribute is parsed into this enum with Enum.Parse. That is case-sensitive
        /// on member names and also accepts numeric text, so "3" gives Zebra.
        /// </summary>
        public enum PrinterType
        {
            Epson,
            Bixolon,
            E802,
            Zebra,
            Nippon,
            Star
        }

        /// <summary>
        /// Print settings
        /// </summary>
        /// <param name="xmldata">Content of print settings file</param>
        /// <exception cref="TaxisDrvException">Reading the settings file was not successful.</exception>
        public PrintSettings(string xmldata)
        {
            // The collections are created first because AddNode, LoadValidations, AddPayment and
            // AddMailDef write into them during parsing. Any exception raised anywhere in this
            // block is caught below and rewrapped.
            try
            {
                // Initialize collections
                NodeDefs = new Dictionary<string,NodeDef>();
                Validations = new Dictionary<string, ValidationDef>();
                Payments = new PaymentDefs();
                Mailings = new MailingDefs();

                // Load printer settings
                QRPrefix = string.Empty;
                using (StringReader sr = new StringReader(xmldata))
                {
                    using (XmlTextReader xr = new XmlTextReader(sr))
                    {                        
                        // With no resolver, the reader does not fetch external DTDs or entity
                        // references that the settings text might name.
                        xr.XmlResolver = null;
                        while (xr.Read())
                        {
                            // Only start and empty elements are dispatched; text and end tags are
                            // skipped. Matching uses LocalName alone, so a recognised element is
                            // handled at any depth, and unknown names are ignored.
                            if (xr.NodeType == XmlNodeType.Element)
                            {
                                switch (xr.LocalName)
                                {
                                    case "SettingsPrint":
                                        string att;
                                        // GetEncoding throws ArgumentException for a name it does
                                        // not know.
                                        att = xr.GetAttribute("Encoding") ?? "windows-1250";
                                        Encoding = System.Text.Encoding.GetEncoding(att);
                                        att = xr.GetAttribute("Printer");
                                        if (!string.IsNullOrEmpty(att))
                                        {
                                            // An unknown printer name throws ArgumentException
                                            // from Enum.Parse.
                                            Printer = (PrinterType)Enum.Parse(typeof(PrinterType), att);                               
                                        }

                                        att = xr.GetAttribute("CashDrawerMode");
                                        if (!string.IsNullOrEmpty(att))
                                        {                                           

                                            ECashDrawerMode = (ECashDrawerMode)Enum.Parse(typeof(ECashDrawerMode), att);                                            
                                        }
                                        else
                                        {
                                            ECashDrawerMode = ECashDrawerMode.SlotA;                                           
                                        }

                                        // For example, "2" gives 2, while "6" or "-1" give 4.
                                        // Non-numeric text throws FormatException, and a missing
                                        // attribute leaves the initial 4.
                                        att = xr.GetAttribute("QuantityPrecision");
                                        if (!string.IsNullOrEmpty(att))
                                        {
                                            quantityPrecision = Convert.ToInt32(att);

                                            if (quantityPrecision < 0 || quantityPrecision > 4)
                                                quantityPrecision = 4;
                                        }

                                        // Convert.ToBoolean accepts only "true" or "false" in any
                                        // case, so "1" or "yes" throws FormatException.
                                        att = xr.GetAttribute("IgnoreCRLF") ?? "false";
                                        IgnoreCRLF = Convert.ToBoolean(att);
                                        if (IgnoreCRLF)
                                            LineBreak = "";
                                        else
                                            LineBreak = PrintDefinitions.NewLine;
                                        break;
                                    case "Format":
                                        // A non-numeric LineLength throws FormatException through
                                        // GetIntValue.
                                        LineLength = GetIntValue(xr.GetAttribute("LineLength"), 40);
                                        Width = xr.GetAttribute("Width") ?? "6";
                                        break;
                                    case "QRCode":
                                        QRCodeDotSize = xr.GetAttribute("DotSize") ?? "4";
                                        QRPrefix = xr.GetAttribute("QrPrefix") ?? string.Empty;
                                        // Ensures the prefix ends with a line feed: "QR:" becomes
                                        // "QR:\n", while "QR:\n" and "QR:\r\n" stay unchanged. An
                                        // empty prefix gets nothing appended.
                                        if (!string.IsNullOrEmpty(QRPrefix))
                                        {
                                            if (!QRPrefix.EndsWith("\n"))
                                            {
                                                QRPrefix += "\n";
                                            }
                                        }

                                        att = xr.GetAttribute("QRCodePrintMode");
                                        if (!string.IsNullOrEmpty(att))
                                        {
                                            // The mode has to be parsed before the Image check
                                            // below, because that check decides whether the print
                                            // dot size and density are read at all.
                                            QRCodePrintMode = (QRCodePrintModeVariants)Enum.Parse(typeof(QRCodePrintModeVariants), att);
                                        }
                                        if (QRCodePrintMode == QRCodePrintModeVariants.Image)
                                        {
                                            att = xr.GetAttribute("QRCodePrintDotSize");
                                            if (!string.IsNullOrEmpty(att))
                                            {
                                                QRCodePrintDotSize = Convert.ToUInt16(att);
                                            }
                                            // Sets a minimum of 5: a missing attribute (0) or "3"
                                            // becomes 5, while "8" stays 8. Convert.ToUInt16
                                            // throws OverflowException for negative values or
                                            // values above 65535.
                                            if (QRCodePrintDotSize < 5) QRCodePrintDotSize = 5;

                                            att = xr.GetAttribute("QRCodePrintDensity");
                                            if (!string.IsNullOrEmpty(att))
                                            {
                                                QRCodePrintDensity = Convert.ToUInt16(att);
                                            }
                                        }

                                        break;
                                    case "Node":
                                        // NodeDef reads only attributes, so any child elements of
                                        // a Node are still visited by this loop.
                                        AddNode(new NodeDef(xr));
                                        break;
                                    case "Validations":
                                        // LoadValidations reads on to the closing Validations tag,
                                        // so Validation elements are handled there and never reach
                                        // this switch.
                                        LoadValidations(xr);
                                        break;
                                    case "Payment":
                                        Payments.AddPayment(new PaymentDef(xr));
                                        break;
                                    case "Mail":
                                        Mailings.AddMailDef(new MailDef(xr));
                                        break;

                                    default:
                                        break;             
                                }
                            }                                                        
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Only the original exception's message is carried into the new TaxisDrvException.
                // This includes the 2011 errors from PaymentDef, which therefore reach callers as
                // code 2008.
                throw new TaxisDrvException(2008, "Error loading printer settings file: " + ex.Message);
			}    
        }

    }


}
