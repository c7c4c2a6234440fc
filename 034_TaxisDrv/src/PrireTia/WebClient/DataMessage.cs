/*
 * Holds one receipt message: header totals, seller and customer identifiers, location data, the
 * item list and loose print parameters, all filled mainly by parsing request XML in Load. The
 * four-argument constructor runs a fixed sequence. It takes the external id from the stamp, reads
 * a stored print-parameter XML for the VAT summary, then runs Load, takes the receipt id from the
 * server response, computes PKP and OKP when no receipt id came back, applies the stored print
 * parameters, and finally feeds every item into the VAT summary. GetParam answers print-template
 * lookups from the summary, then from named fields, then from the collected print parameters. The
 * accessors keep each string date in step with its DateTime copy, and the amount helpers turn
 * stored strings into decimals, with zero fallbacks and sign rules that depend on the receipt
 * type.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Xml;
using TaxisDrv;
using TaxisDrv.CHDU;
using TaxisDrv.Common;
using TaxisDrv.Print;

namespace TaxisDrv.WebClient {

    public class DataMessage {
        /// <summary>
        /// Per-kind item counters, filled only while Load reads PrireTiaReceiptItem elements; they
        /// are never reset, so a second Load adds to them.
        /// </summary>
        internal int KItemCount;
        internal int ZItemCount;
        internal int VpItemCount;
        /// <summary>
        /// Set by Load when any VP item is read; IsZeroAmountVat relies on it.
        /// </summary>
        internal bool HasVpItems;
        internal bool HasOzItems;
        internal bool HasZItems;
        /// <summary>
        /// Counts items whose MimoDPH attribute is true at read time. VO items are flagged out of
        /// VAT only after this count, so they are not included unless MimoDPH was also true. After
        /// Load this becomes items.Count when IsZeroAmountVat holds.
        /// </summary>
        internal int OutOfVatItemCount;
        internal int PendingCount;
        /// <summary>
        /// Built from the print XML in the four-argument constructor, or created empty by
        /// MergeVatSummary; GetParam consults it before any other source.
        /// </summary>
        internal TaxisDrvRekap VatSummary;
        public string receiptNumber;
        public string invoiceNumber;
        public string paragonNumber;
        public string createDate;
        public DateTime createDateDT;
        public string receiptType;
        internal string BasicVatAmount = string.Empty;
        internal string ReducedVatAmount = string.Empty;
        internal string ReferenceReceiptId;
        internal string TaxBaseBasic = string.Empty;
        internal string TaxBaseReduced = string.Empty;
        /// <summary>
        /// Numeric copy of amount, written by setAmount only when the string parses with the
        /// English culture; a failed parse leaves the previous value.
        /// </summary>
        public double amountNum;
        /// <summary>
        /// Running sum of NumericPrice over items read by Load; IsZeroAmountVat compares it against
        /// zero.
        /// </summary>
        public double itemsAmountNum;
        public string amount;
        internal string TaxFreeAmount = string.Empty;
        internal string CashRegisterCode;
        internal string CustomerId;
        internal string CustomerIdType;
        internal string Dic;
        internal string Ico;
        internal string IcDph;
        public string issueDate;
        public DateTime issueDateDT;
        public string paragon;
        /// <summary>
        /// Private; set from the message stamp, from the ExternxaId attribute in Load, or through
        /// setExternalId.
        /// </summary>
        private string externalId;
        public string suma_P1;
        public string suma_P2;
        public string suma_P3;
        public string suma_P4;
        public string suma_P5;
        public string sumaM_P1;
        public string sumaM_P2;
        public string sumaM_P3;
        public string sumaM_P4;
        public string sumaM_P5;
        public string vydavok_P1;
        public string kurz_P1;
        public string kurz_P2;
        public string kurz_P3;
        public string kurz_P4;
        public string kurz_P5;
        public string pkp;
        public string okp;
        public string swId;
        public string requestDate;
        public string uuid;
        /// <summary>
        /// Name/value pairs collected from PrireTiaPrintParams attributes and from the non-empty
        /// sum, rate and expense attributes of PrireTiaPrintData; GetParam falls back to it last.
        /// </summary>
        public PrintParams PrintParams = new PrintParams();
        /// <summary>
        /// Starts from the static ExceptionState48 flag, mapped to one of the two
        /// IdentityDataConstants values; a PrireTia exception attribute replaces it.
        /// </summary>
        public string exception = (TaxisDrv.ExceptionState48 ? IdentityDataConstants.Ekm : IdentityDataConstants.any);
        public List<ReceiptItem> items = new List<ReceiptItem>();
        /// <summary>
        /// Defaults to 1 and keeps that value when the PrireTia element has no sendingCounter
        /// attribute.
        /// </summary>
        public int sendingCount = 1;
        public string municipality;
        public string buildingNumber;
        public string postalCode;
        public string propertyRegistrationNumber;
        public string streetName;
        public string axisX;
        public string axisY;
        public string locationOther;
        public string receiptId;
        public bool blank;

        public DataMessage() { }
        /// <summary>
        /// Builds a placeholder message without parsing: blank is set to true whatever the argument
        /// is, the receipt type is regular, the receipt id is the key store's first-stamp value,
        /// and both dates are set to the current time. The string date fields stay null.
        /// </summary>
        public DataMessage(bool blankMessage) {
            blank = true;
            receiptType = DataMessageConstants.RECEIPT_TYPE_REGULAR;
            receiptId = TaxisDrvKeyStore.firstStampFakeValue;
            swId = "MideDex";
            createDateDT = DateTime.Now;
            issueDateDT = createDateDT;
        }
        /// <summary>
        /// Parses the XML and then merges items into a fresh VAT summary; parse failures propagate
        /// as TaxisDrvWebClientException from Load.
        /// </summary>
        public DataMessage(string xml) : this() {
            Load(xml);
            MergeVatSummary();
        }
        /// <summary>
        /// The order of steps matters here. Print XML failures and response failures are swallowed
        /// and leave VatSummary or receiptId unset. Security codes are computed only after Load has
        /// filled the fields they are built from. SetParams runs after Load, so it sees the loaded
        /// fields. MergeVatSummary comes last so it adds items into whatever summary the print XML
        /// supplied. A null messageStamp is not caught and throws immediately.
        /// </summary>
        public DataMessage(string requestXml, string responseXml, string printXml, MessageStamp messageStamp) : this() {
            // externalId is always empty at this point, so the stamp value is taken; Load later
            // replaces it whenever the request has a PrireTiaPrintData element, with an empty
            // string if ExternxaId is absent.
            if(string.IsNullOrEmpty(externalId)) {
                externalId = messageStamp.ExternalId;
            }

            PrintParamsStore paramsStore = null;
            if(!string.IsNullOrEmpty(printXml)) {
                try {
                    paramsStore = PrintParamsStore.FromXml(printXml);
                    VatSummary = paramsStore.Rekapitulacia;
                } catch(Exception) { }
            }

            Load(requestXml);
            if(!string.IsNullOrEmpty(responseXml)) {
                try {
                    // Rewrites the long namespace text into the ws_ext form before the text is
                    // handed to ResponseMessage.
                    responseXml = responseXml.Replace("urn:MideDex-WS-ext", "ws_ext");
                    ResponseMessage grm = new ResponseMessage(responseXml);
                    receiptId = grm.getReceiptId();
                } catch(Exception) { }
            }
            try {
                // PKP and OKP are computed locally only when the response gave no receipt id; any
                // failure from the active key store is swallowed, leaving the values Load read.
                if(string.IsNullOrEmpty(receiptId)) {
                    CreateSecurityCodes(TaxisDrv.ActiveKeyStore);
                }
            } catch(Exception) { }
            if(paramsStore != null) {
                paramsStore.SetParams(this, true);
            }
            MergeVatSummary();
        }
        /// <summary>
        /// True only when at least one VP item was read and the items' numeric prices sum to zero
        /// or less; for example, a single VP item priced -5.00 gives itemsAmountNum = -5.0, so the
        /// result is true. Load then marks every item out of VAT.
        /// </summary>
        internal bool IsZeroAmountVat() {
            return HasVpItems && itemsAmountNum <= 0.0;
        }

        /// <summary>
        /// True only when paragon equals the Ekm constant; an unset value counts as false.
        /// </summary>
        public bool JeParagon {
            get { return (!string.IsNullOrEmpty(paragon) && (paragon == IdentityDataConstants.Ekm)); }
        }

        /// <summary>
        /// True when paragon is unset or equals the any constant; a value matching neither constant
        /// makes both this and JeParagon false.
        /// </summary>
        public bool NieJeParagon {
            get { return (string.IsNullOrEmpty(paragon) || (paragon == IdentityDataConstants.any)); }
        }

        public static DataMessage GetDataMessage(string requestXml, string responseXml, string printXml, MessageStamp messageStamp) {
            DataMessage dm = new DataMessage(requestXml, responseXml, printXml, messageStamp);
            return dm;
        }

        /// <summary>
        /// Passes every current item to AddReceiptItem on the existing summary, creating one if
        /// none exists; each call passes all items again, which is why the constructors call it
        /// once, after loading.
        /// </summary>
        internal void MergeVatSummary() {
            if(VatSummary == null) {
                VatSummary = new TaxisDrvRekap();
            }
            foreach(ReceiptItem item in items) {
                VatSummary.AddReceiptItem(item);
            }
        }

        /// <summary>
        /// PKP must be computed first because OKP is derived from it.
        /// </summary>
        public void CreateSecurityCodes(TaxisDrvKeyStore eKasaKeyStore) {
            pkp = ComputePkp(eKasaKeyStore);
            okp = ComputeOkp(eKasaKeyStore, pkp);
        }

        private string ComputePkp(TaxisDrvKeyStore eKasaKeyStore) {
            // Fields are joined with semicolons in a fixed order; a null field contributes an
            // empty segment, so a message with no Dic still starts with a semicolon.
            string plaintext = Dic + ";" + CashRegisterCode + ";" + receiptType + ";" + receiptNumber + ";" + createDate + ";" + amount;
            return eKasaKeyStore.ComputePKP(plaintext);
        }

        private string ComputeOkp(TaxisDrvKeyStore eKasaKeyStore, string pkp) {
            return eKasaKeyStore.ComputeOKP(pkp);
        }

        /// <summary>
        /// Only positive numbers are stored; zero or a negative value leaves the current
        /// paragonNumber unchanged.
        /// </summary>
        public void SetParagonNumber(int paragonNumber) {
            if(paragonNumber > 0) {
                this.paragonNumber = paragonNumber.ToString();
            }
        }

        /// <summary>
        /// True as soon as any one of municipality, axisX or locationOther is non-null; Load uses
        /// it after parsing to switch the receipt type to the report type.
        /// </summary>
        public bool SpravaHlaseniaPolohy {
            get { return (municipality != null || axisX != null || locationOther != null); }
        }
        public bool PlatcaDPH {
            get { return string.IsNullOrEmpty(IcDph); }
        }

        /// <summary>
        /// Fills each identifier only when it is still null or empty, so values read from the
        /// request XML take precedence over the identity data.
        /// </summary>
        public void SetIdentityData(IdentityData identityData) {
            if(string.IsNullOrEmpty(Dic)) {
                Dic = identityData.getDic();
            }
            if(string.IsNullOrEmpty(IcDph)) {
                IcDph = identityData.getIcDph();
            }
            if(string.IsNullOrEmpty(Ico)) {
                Ico = identityData.getIco();
            }
            if(string.IsNullOrEmpty(CashRegisterCode)) {
                CashRegisterCode = identityData.getCashRegisterCode();
            }
        }

        /// <summary>
        /// Reads the XML forward only, handling elements by local name; the order of elements
        /// matters because later elements overwrite shared fields and item settings depend on
        /// earlier ones. Any exception during reading, including a failed conversion, is rethrown
        /// as TaxisDrvWebClientException with InputParseError and the input XML attached. The
        /// report-type switch and the zero-amount VAT rule run only after a successful read.
        /// </summary>
        public void Load(string xml) {
            try {
                using(StringReader reader = new StringReader(xml)) {
                    using(XmlTextReader textReader = new XmlTextReader(reader)) {
                        // Holds the most recently read receipt item so a following
                        // PrireTiaPrintItem attaches to it; a print item that comes before any
                        // receipt item dereferences null and ends in the parse error.
                        ReceiptItem item = null;
                        // A null resolver stops the reader from fetching external resources
                        // referenced by the document.
                        textReader.XmlResolver = null;
                        // Dropping whitespace nodes lets the StandardnaAdresa case read the text
                        // node directly after its element.
                        textReader.WhitespaceHandling = WhitespaceHandling.None;
                        while(textReader.Read()) {
                            if(textReader.NodeType == XmlNodeType.Element) {
                                // Only elements with no prefix or the ws_ext prefix are handled;
                                // elements under any other prefix are skipped together with their
                                // attributes.
                                if(((textReader.Prefix == string.Empty) || (textReader.Prefix == "ws_ext")) || (textReader.Prefix == "ws_ext")) {
                                    switch(textReader.LocalName) {
                                        case "PrireTia":
                                            this.swId = textReader.GetAttribute("swId");
                                            this.exception = textReader.GetAttribute("exception") ?? this.exception;
                                            this.requestDate = textReader.GetAttribute("requestDate");
                                            string count = textReader.GetAttribute("sendingCounter");
                                            if(count != null) {
                                                // Converted with the current culture; a non-numeric
                                                // counter throws and becomes the parse error.
                                                this.sendingCount = Convert.ToInt32(count);
                                            }

                                            this.uuid = textReader.GetAttribute("uuid");
                                            break;

                                        case "PrireTiaPrintParams":
                                            if(textReader.HasAttributes) {
                                                // Copies every attribute by name; MoveToElement then
                                                // returns the reader to the element so the next Read
                                                // continues from the right place.
                                                while(textReader.MoveToNextAttribute()) {
                                                    this.PrintParams.Add(textReader.Name, textReader.Value);
                                                }

                                                textReader.MoveToElement();
                                            }
                                            break;

                                        case "PrireTiaPrintData":
                                            this.receiptNumber = textReader.GetAttribute("dic"); //receiptNumber
                                            this.invoiceNumber = textReader.GetAttribute("cisFak"); //invoiceNumber
                                            this.paragonNumber = textReader.GetAttribute("cisDoklNavPokl"); //paragonNumber
                                            this.createDate = textReader.GetAttribute("datCas");
                                            // A missing datCas is replaced by the current time in
                                            // normalized form, so createDateDT is always parsed
                                            // from a string in that form.
                                            if(string.IsNullOrEmpty(this.createDate)) {
                                                this.createDate = MessageUtils.getDatetimeAsNormalizedString(DateTime.Now);
                                            }
                                            this.createDateDT = MessageUtils.getDatetimeFromNormalizedString(this.createDate);
                                            this.receiptType = textReader.GetAttribute("typDokl");
                                            this.ReducedVatAmount = textReader.GetAttribute("celkOdprPoted");
                                            this.TaxBaseBasic = textReader.GetAttribute("zakldZakl20");
                                            this.TaxBaseReduced = textReader.GetAttribute("zakldZakl10");
                                            this.setTaxFreeAmount(textReader.GetAttribute("celkCenaOslobo"));
                                            this.setAmount(textReader.GetAttribute("celkCena"));
                                            // celkCena feeds both amount (through setAmount) and
                                            // suma_P1, and it is copied into PrintParams only when
                                            // non-empty, like the other sums below.
                                            this.suma_P1 = textReader.GetAttribute("celkCena");
                                            if(!string.IsNullOrEmpty(this.suma_P1)) {
                                                this.PrintParams.Add("suma_P1", this.suma_P1);
                                            }
                                            this.suma_P2 = textReader.GetAttribute("sumaP2");
                                            if(!string.IsNullOrEmpty(this.suma_P2)) {
                                                this.PrintParams.Add("suma_P2", this.suma_P2);
                                            }
                                            this.suma_P3 = textReader.GetAttribute("sumaP3");
                                            if(!string.IsNullOrEmpty(this.suma_P3)) {
                                                this.PrintParams.Add("suma_P3", this.suma_P3);
                                            }
                                            this.suma_P4 = textReader.GetAttribute("sumaP4");
                                            if(!string.IsNullOrEmpty(this.suma_P4)) {
                                                this.PrintParams.Add("suma_P4", this.suma_P4);
                                            }
                                            this.suma_P5 = textReader.GetAttribute("sumaP5");
                                            if(!string.IsNullOrEmpty(this.suma_P5)) {
                                                this.PrintParams.Add("suma_P5", this.suma_P5);
                                            }
                                            this.sumaM_P1 = textReader.GetAttribute("sumaM_P1");
                                            if(!string.IsNullOrEmpty(this.sumaM_P1)) {
                                                this.PrintParams.Add("sumaM_P1", this.sumaM_P1);
                                            }
                                            this.sumaM_P2 = textReader.GetAttribute("sumaM_P2");
                                            if(!string.IsNullOrEmpty(this.sumaM_P2)) {
                                                this.PrintParams.Add("sumaM_P2", this.sumaM_P2);
                                            }
                                            this.sumaM_P3 = textReader.GetAttribute("sumaM_P3");
                                            if(!string.IsNullOrEmpty(this.sumaM_P3)) {
                                                this.PrintParams.Add("sumaM_P3", this.sumaM_P3);
                                            }
                                            this.sumaM_P4 = textReader.GetAttribute("sumaM_P4");
                                            if(!string.IsNullOrEmpty(this.sumaM_P4)) {
                                                this.PrintParams.Add("sumaM_P4", this.sumaM_P4);
                                            }
                                            this.sumaM_P5 = textReader.GetAttribute("sumaM_P5");
                                            if(!string.IsNullOrEmpty(this.sumaM_P5)) {
                                                this.PrintParams.Add("sumaM_P5", this.sumaM_P5);
                                            }
                                            this.kurz_P1 = textReader.GetAttribute("kurz_P1");
                                            if(!string.IsNullOrEmpty(this.kurz_P1)) {
                                                this.PrintParams.Add("kurz_P1", this.kurz_P1);
                                            }
                                            this.kurz_P2 = textReader.GetAttribute("kurz_P2");
                                            if(!string.IsNullOrEmpty(this.kurz_P2)) {
                                                this.PrintParams.Add("kurz_P2", this.kurz_P2);
                                            }
                                            this.kurz_P3 = textReader.GetAttribute("kurz_P3");
                                            if(!string.IsNullOrEmpty(this.kurz_P3)) {
                                                this.PrintParams.Add("kurz_P3", this.kurz_P3);
                                            }
                                            this.kurz_P4 = textReader.GetAttribute("kurz_P4");
                                            if(!string.IsNullOrEmpty(this.kurz_P4)) {
                                                this.PrintParams.Add("kurz_P4", this.kurz_P4);
                                            }
                                            this.kurz_P5 = textReader.GetAttribute("kurz_P5");
                                            if(!string.IsNullOrEmpty(this.kurz_P5)) {
                                                this.PrintParams.Add("kurz_P5", this.kurz_P5);
                                            }
                                            // The attribute name vydavokP1 is also the PrintParams
                                            // key, unlike the underscored keys above.
                                            this.vydavok_P1 = textReader.GetAttribute("vydavokP1");
                                            if(!string.IsNullOrEmpty(this.vydavok_P1)) {
                                                this.PrintParams.Add("vydavokP1", this.vydavok_P1);
                                            }
                                            this.CashRegisterCode = textReader.GetAttribute("omDpokNekontBod");
                                            this.BasicVatAmount = textReader.GetAttribute("celkOdprNepoted");
                                            this.CustomerId = textReader.GetAttribute("dicOdberatel");
                                            this.CustomerIdType = textReader.GetAttribute("typIdentOdberatel");
                                            this.Dic = textReader.GetAttribute("dic");
                                            this.IcDph = textReader.GetAttribute("icDph");
                                            this.Ico = textReader.GetAttribute("ico");
                                            this.issueDate = textReader.GetAttribute("datCasVyst");
                                            // Without datCasVyst, the issue date copies the create
                                            // date already resolved above.
                                            if(string.IsNullOrEmpty(this.issueDate)) {
                                                this.issueDate = this.createDate;
                                            }
                                            this.issueDateDT = MessageUtils.getDatetimeFromNormalizedString(this.issueDate);
                                            // Missing JeParagon defaults to the any constant,
                                            // which NieJeParagon treats as not a paragon.
                                            this.paragon = textReader.GetAttribute("JeParagon") ?? IdentityDataConstants.any;
                                            this.externalId = textReader.GetAttribute("ExternxaId") ?? string.Empty;
                                            break;

                                        case "PrireTiaReceiptItem":
                                            item = new ReceiptItem();
                                            item.SetDataMessage(this);
                                            // The index is the item's zero-based position, taken
                                            // before the item is added.
                                            item.ItemIndex = this.items.Count;
                                            item.itemType = textReader.GetAttribute("zbozi_typ");
                                            // Enum.Parse throws for a missing or unknown
                                            // zbozi_typ, which makes the whole Load fail with the
                                            // parse error.
                                            item.ItemKind = (ReceiptItemType)Enum.Parse(typeof(ReceiptItemType), item.itemType);
                                            if(StringFixer.IsLoaded()) {
                                                item.name = StringFixer.ApplyFixes(textReader.GetAttribute("nazZbo"));
                                            } else {
                                                item.name = textReader.GetAttribute("nazZbo");
                                            }
                                            item.price = textReader.GetAttribute("cenaCelkSDph");
                                            item.quantity = textReader.GetAttribute("zboMnozMj");
                                            item.vatRate = textReader.GetAttribute("sazbaDane");
                                            item.referenceReceiptId = textReader.GetAttribute("RefPokl");
                                            item.voucherNumber = textReader.GetAttribute("cisPouk");
                                            item.specialRegulation = textReader.GetAttribute("zlavaPriplatokSposob");
                                            item.sellerId = textReader.GetAttribute("IdPredajcu");
                                            item.sellerIdType = textReader.GetAttribute("TypIdPredajcu");
                                            // A missing MimoDPH counts as false; any text other
                                            // than true or false throws and fails the parse.
                                            item.outOfVAT = Convert.ToBoolean(textReader.GetAttribute("MimoDPH") ?? "false");
                                            item.vatLevel = textReader.GetAttribute("sadzbaDaneNazov");
                                            if(item.outOfVAT) {
                                                this.OutOfVatItemCount++;
                                            }
                                            item.unitPrice = textReader.GetAttribute("cenaZaMjSDph");
                                            // The conversions run in sequence, so a failure in one
                                            // of them skips both the later conversions and the
                                            // addition to itemsAmountNum for this item.
                                            try {
                                                item.NumericUnitPrice = Convert.ToDouble(item.vatRate, PrintSettings.englishCulture);
                                                item.NumericPrice = Convert.ToDouble(item.price, PrintSettings.englishCulture);
                                                item.NumericQuantity = Convert.ToDouble((object)item.NumericQuantity, PrintSettings.englishCulture);
                                                this.itemsAmountNum += item.NumericPrice;
                                            } catch(Exception) { }
                                            // When no level name is given, it is derived from the
                                            // create date and NumericUnitPrice, so a
                                            // PrireTiaPrintData or DatumCas element must precede
                                            // the items for the intended date to be used.
                                            if(string.IsNullOrEmpty(item.vatLevel)) {
                                                item.vatLevel = TaxisDrvPovoleneSadzbyDPH.GetUrovenS(this.createDateDT, item.NumericUnitPrice);
                                            }
                                            switch(item.ItemKind) {
                                                case ReceiptItemType.VP:
                                                    this.VpItemCount++;
                                                    this.HasVpItems = true;
                                                    break;

                                                case ReceiptItemType.VO:
                                                    // VO items are always treated as out of VAT,
                                                    // whatever MimoDPH said.
                                                    item.outOfVAT = true;
                                                    break;

                                                case ReceiptItemType.OZ:
                                                    this.HasOzItems = true;
                                                    break;

                                                case ReceiptItemType.Z:
                                                    this.ZItemCount++;
                                                    this.HasZItems = true;
                                                    break;

                                                case ReceiptItemType.K:
                                                    this.KItemCount++;
                                                    break;
                                            }
                                            this.items.Add(item);
                                            break;

                                        case "PrireTiaPrintItem":
                                            if(textReader.HasAttributes) {
                                                while(textReader.MoveToNextAttribute()) {
                                                    // zbozi_typ sets the print item type; every other
                                                    // attribute becomes a print parameter of the current
                                                    // item.
                                                    if(textReader.Name == "zbozi_typ") {
                                                        item.printItemType = textReader.Value;
                                                    } else {
                                                        item.PrintParams.Add(textReader.Name, textReader.Value);
                                                    }
                                                }
                                                textReader.MoveToElement();
                                            }
                                            break;

                                        case "DatumCas":
                                            // Overwrites createDate and forces the issue date to
                                            // match it, replacing any datCasVyst read earlier from
                                            // PrireTiaPrintData.
                                            this.createDate = textReader.GetAttribute("datCas");
                                            if(string.IsNullOrEmpty(this.createDate)) {
                                                this.createDate = MessageUtils.getDatetimeAsNormalizedString(DateTime.Now);
                                            }
                                            this.createDateDT = MessageUtils.getDatetimeFromNormalizedString(this.createDate);
                                            this.issueDate = this.createDate;
                                            this.issueDateDT = this.createDateDT;
                                            break;

                                        case "SuradniceZ":
                                            this.axisX = textReader.GetAttribute("axisX");
                                            this.axisY = textReader.GetAttribute("axisY");
                                            break;

                                        case "AdresovyPriestor":
                                            this.buildingNumber = textReader.GetAttribute("buildingNumber");
                                            this.municipality = textReader.GetAttribute("municipality");
                                            this.postalCode = textReader.GetAttribute("postalCode");
                                            this.propertyRegistrationNumber = textReader.GetAttribute("propertyRegistrationNumber");
                                            this.streetName = textReader.GetAttribute("streetName");
                                            break;

                                        case "StandardnaAdresa":
                                            // Advances to the next node, which is the text content
                                            // because whitespace nodes are skipped; an empty
                                            // element leaves whatever node comes next.
                                            textReader.Read();
                                            this.locationOther = textReader.Value;
                                            break;

                                        case "PKP":
                                            textReader.MoveToContent();
                                            this.pkp = textReader.Value;
                                            break;

                                        case "OKP":
                                            textReader.MoveToContent();
                                            this.okp = textReader.Value;
                                            break;
                                    }
                                }
                            }
                        }
                    }
                }
            } catch(Exception exc) {
                // The original exception is kept as the inner exception, and the raw XML is passed
                // along for diagnosis.
                throw new TaxisDrvWebClientException(TaxisDrvErrorCode.WebClient.InputParseError, exc.Message, exc, xml);
            }

            // A message carrying location data always becomes a report, whatever typDokl said.
            if(SpravaHlaseniaPolohy) {
                receiptType = DataMessageConstants.RECEIPT_TYPE_REPORT;
            }

            if(IsZeroAmountVat()) {
                // Every item is forced out of VAT and the counter is set to the full item count,
                // overriding the per-item MimoDPH count.
                foreach(ReceiptItem ri in items) {
                    ri.outOfVAT = true;
                }

                OutOfVatItemCount = items.Count;
            }
        }

        public bool ValidateDataMessage(IdentityData id) {
            return true;
        }

        /// <summary>
        /// Lookup order is VatSummary first, then the fixed names below, then PrintParams, then
        /// null; a name the summary answers hides the fields with the same name. The date cases
        /// return the raw stored string when format is empty; with a format such as dd.MM.yyyy they
        /// format the DateTime copy instead.
        /// </summary>
        public string GetParam(string param, string format) {
            string value;
            if(VatSummary != null) {
                value = VatSummary.GetPrintParam(param);
                if(value != null) {
                    return value;
                }
            }

            switch(param) {
                case "cisFak":
                    // cisFak returns receiptNumber, while cisFak5 below returns invoiceNumber.
                    return receiptNumber;

                case "cisDoklNavPokl":
                    return paragonNumber;

                case "datCasVyst":
                    return !string.IsNullOrEmpty(format) ? issueDateDT.ToString(format) : issueDate;

                case "datumTlacShort":
                    return !string.IsNullOrEmpty(format) ? issueDateDT.ToString(format) : issueDate;

                case "datumTlacShortWithTime":
                    return !string.IsNullOrEmpty(format) ? createDateDT.ToString(format) : createDate;

                // The print date is the current time, formatted with the current culture when no
                // format is given.
                case "datumTlac":
                    return !string.IsNullOrEmpty(format) ? DateTime.Now.ToString(format) : DateTime.Now.ToString();

                case "celkCena":
                    return amount;

                case "celkDlzka":
                    return amount;

                case "StandardnaAdresa":
                    // Returns the QR content rather than a stored address.
                    return createQrCode();

                case "PKP":
                    return this.pkp;

                case "OKP":
                    return this.okp;

                case "swId":
                    return this.swId;

                case "cisFak5":
                    return this.invoiceNumber;

                case "typIdentOdberatel":
                    return this.CustomerIdType;

                case "dicOdberatel":
                    return this.CustomerId;

                case "typDokl":
                    return this.receiptType;

                case "axisX":
                    return this.axisX;

                case "axisY":
                    return this.axisY;

                // Returns the free-text location, not the boolean property with the same name.
                case "SpravaHlaseniaPolohy":
                    return this.locationOther;

                case "streetName":
                    return this.streetName;

                case "municipality":
                    return this.municipality;

                case "buildingNumber":
                    return this.buildingNumber;

                case "propertyRegistrationNumber":
                    return this.propertyRegistrationNumber;

                case "ExternxaId":
                    return this.externalId;
            }

            if(this.PrintParams.ContainsKey(param)) {
                return this.PrintParams[param];
            }
            return null;
        }

        /// <summary>
        /// A copy never gets a QR code, and neither do the two voucher receipt types; every other
        /// case prints one.
        /// </summary>
        public bool TlacitQRKod(bool kopia) {
            if(kopia) {
                return false;
            }

            if((receiptType == DataMessageConstants.RECEIPT_TYPE_ADVANCED_VOUCHER) || (receiptType == DataMessageConstants.RECEIPT_TYPE_SALES_VOUCHER)) {
                return false;
            }
            return true;
        }

        /// <summary>
        /// A receipt id from the server is used as is. Otherwise the content is built from okp, the
        /// cash register code, a compact timestamp, the receipt number and the amount, joined with
        /// slashes.
        /// </summary>
        public string createQrCode() {
            string qrContent;
            if(!string.IsNullOrEmpty(receiptId)) {
                qrContent = receiptId;
            } else {
                // Takes two characters at offsets 2, 5, 8, 11, 14 and 17, so a createDate shaped
                // like yyyy-MM-ddTHH:mm:ss becomes yyMMddHHmmss. A string shorter than 19
                // characters throws ArgumentOutOfRangeException.
                string shortCreateDate = createDate.Substring(2, 2) + createDate.Substring(5, 2) + createDate.Substring(8, 2) + createDate.Substring(11, 2) + createDate.Substring(14, 2) + createDate.Substring(17, 2);
                qrContent = okp + "/" + CashRegisterCode + "/" + shortCreateDate + "/" + receiptNumber + "/" + amount;
            }
            return qrContent;
        }

        private string FormatAmount(double world) {
            return string.Format(NumberFormatInfo.InvariantInfo, "0.00", new object[] { world });
        }

        public void addItem(ReceiptItem item) {
            this.items.Add(item);
        }
        public void setIcDph(string icDph) {
            this.IcDph = icDph;
        }
        public void setCashRegisterCode(string cashRegisterCode) {
            this.CashRegisterCode = cashRegisterCode;
        }
        public string getReceiptNumber() {
            return this.receiptNumber;
        }
        public void setReceiptNumber(string receiptNumber) {
            this.receiptNumber = receiptNumber;
        }
        public string getIssueDate() {
            return this.issueDate;
        }
        public void setIssueDate(string issueDate) {
            this.issueDate = issueDate;
            // Keeps the DateTime copy in step with the string; the string must be in the
            // normalized form MessageUtils parses.
            this.issueDateDT = MessageUtils.getDatetimeFromNormalizedString(issueDate);
        }
        public void setIssueDateDT(DateTime issueDateDT) {
            this.issueDateDT = issueDateDT;
            // Stores the normalized string form as well, so GetParam returns the same moment with
            // or without a format.
            this.issueDate = MessageUtils.getDatetimeAsNormalizedString(issueDateDT);
        }
        public void setCreateDateDT(DateTime createDateDT) {
            this.createDateDT = createDateDT;
            // Updates only the create date; issueDate is left as it was.
            this.createDate = MessageUtils.getDatetimeAsNormalizedString(createDateDT);
        }
        public void setDic(string dic) {
            this.Dic = dic;
        }
        public void setIco(string ico) {
            this.Ico = ico;
        }
        public void setSendingCount(int sendingCount) {
            this.sendingCount = sendingCount;
        }
        public void setCreateDate(string createDate) {
            this.createDate = createDate;
            this.createDateDT = MessageUtils.getDatetimeFromNormalizedString(createDate);
        }
        public string getCreateDate() {
            return this.createDate;
        }
        public string getCashRegisterCode() {
            return this.CashRegisterCode;
        }
        public string getReceiptId() {
            return this.receiptId;
        }
        public void setReceiptId(string receiptId) {
            this.receiptId = receiptId;
        }
        public string getException() {
            return this.exception;
        }

        public void setException(string exception) {
            this.exception = exception;
        }

        public void setException(bool exception) {
            // Maps the flag onto the same two constants the field is initialised from.
            this.exception = exception ? IdentityDataConstants.Ekm : IdentityDataConstants.any;
        }

        public void setReceiptType(string receiptType) {
            this.receiptType = receiptType;
        }

        public void setParagon(string paragon) {
            this.paragon = paragon;
        }
        public int getSendingCount() {
            return this.sendingCount;
        }
        public string getUuid() {
            return this.uuid;
        }
        public List<ReceiptItem> getItems() {
            return this.items;
        }
        public string getAmount() {
            return this.amount;
        }

        /// <summary>
        /// Falls back to the total amount only when all five sumaM values are empty. For example,
        /// sumaM_P1 empty and sumaM_P2 "5.00" gives 0, not the amount, while all five empty with
        /// amount "10.00" gives 10.00. A missing value or a parse failure yields 0.
        /// </summary>
        public decimal getAmountM_P1() {
            string value = this.sumaM_P1;
            if(string.IsNullOrEmpty(this.sumaM_P1) && string.IsNullOrEmpty(this.sumaM_P2) && string.IsNullOrEmpty(this.sumaM_P3) && string.IsNullOrEmpty(this.sumaM_P4) && string.IsNullOrEmpty(this.sumaM_P5)) {
                value = this.amount;
            }
            if(string.IsNullOrEmpty(value)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(value);
            } catch(Exception) {
                return new decimal(0);
            }
        }

        /// <summary>
        /// Empty or unparsable values yield 0 rather than an exception; the same holds for P3 to P5
        /// and getVydavok.
        /// </summary>
        public decimal getAmountM_P2() {
            if(string.IsNullOrEmpty(this.sumaM_P2)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(this.sumaM_P2);
            } catch(Exception) {
                return new decimal(0);
            }
        }
        public decimal getAmountM_P3() {
            if(string.IsNullOrEmpty(this.sumaM_P3)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(this.sumaM_P3);
            } catch(Exception) {
                return new decimal(0);
            }
        }
        public decimal getAmountM_P4() {
            if(string.IsNullOrEmpty(this.sumaM_P4)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(this.sumaM_P4);
            } catch(Exception) {
                return new decimal(0);
            }
        }
        public decimal getAmountM_P5() {
            if(string.IsNullOrEmpty(this.sumaM_P5)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(this.sumaM_P5);
            } catch(Exception) {
                return new decimal(0);
            }
        }
        public decimal getVydavok() {
            if(string.IsNullOrEmpty(this.vydavok_P1)) {
                return new decimal(0);
            }
            try {
                return MessageUtils.getDecimalFromString(this.vydavok_P1);
            } catch(Exception) {
                return new decimal(0);
            }
        }

        /// <summary>
        /// Sign depends on the receipt type. A sales voucher is always negative, so both "12.50"
        /// and "-12.50" give -12.50. An advanced voucher is always positive, a report is always 0,
        /// and other types return the parsed amount unchanged. Parse errors are not caught here.
        /// </summary>
        public decimal getTotal() {
            if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_SALES_VOUCHER) {
                return new decimal(-1) * Math.Abs(MessageUtils.getDecimalFromString(this.amount));
            } else if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_ADVANCED_VOUCHER) {
                return Math.Abs(MessageUtils.getDecimalFromString(this.amount));
            } else if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_REPORT) {
                return new decimal(0);
            }
            return MessageUtils.getDecimalFromString(this.amount);
        }

        /// <summary>
        /// Applies the same sign rules as getTotal() to a value supplied by the caller.
        /// </summary>
        public decimal getTotal(decimal amountValue) {
            if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_SALES_VOUCHER) {
                return new decimal(-1) * Math.Abs(amountValue);
            } else if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_ADVANCED_VOUCHER) {
                return Math.Abs(amountValue);
            } else if(this.receiptType == DataMessageConstants.RECEIPT_TYPE_REPORT) {
                return new decimal(0);
            }
            return amountValue;
        }

        public void setAmount(string amount) {
            // null is stored as an empty string; an empty or unparsable amount throws inside the
            // try block, so amountNum keeps its previous value.
            this.amount = amount ?? string.Empty;
            try {
                this.amountNum = Convert.ToDouble(this.amount, PrintSettings.englishCulture);
            } catch(Exception) { }
        }
        public string getDic() {
            return this.Dic;
        }
        public string getIco() {
            return this.Ico;
        }
        public string getIcDph() {
            return this.IcDph;
        }
        public string getBasicVatAmount() {
            return this.BasicVatAmount;
        }
        public string getReducedVatAmount() {
            return this.ReducedVatAmount;
        }
        public void setBasicVatAmount(string basicVatAmount) {
            this.BasicVatAmount = basicVatAmount;
        }
        public void setReducedVatAmount(string reducedVatAmount) {
            this.ReducedVatAmount = reducedVatAmount;
        }
        public string getTaxBaseBasic() {
            return this.TaxBaseBasic;
        }
        public string getTaxBaseReduced() {
            return this.TaxBaseReduced;
        }
        public void setTaxBaseReduced(string taxBaseReduced) {
            this.TaxBaseReduced = taxBaseReduced;
        }
        public void setTaxBaseBasic(string taxBaseBasic) {
            this.TaxBaseBasic = taxBaseBasic;
        }
        public string getPkp() {
            return this.pkp;
        }
        public string getOkp() {
            return this.okp;
        }
        public string getInvoiceNumber() {
            return this.invoiceNumber;
        }
        public void setInvoiceNumber(string invoiceNumber) {
            this.invoiceNumber = invoiceNumber;
        }
        public string getParagonNumber() {
            return this.paragonNumber;
        }
        public void setParagonNumber(string paragonNumber) {
            this.paragonNumber = paragonNumber;
        }
        public string getReceiptType() {
            return this.receiptType;
        }
        public string getReferenceReceiptId() {
            return this.ReferenceReceiptId;
        }
        public void setReferenceReceiptId(string referenceReceiptId) {
            this.ReferenceReceiptId = referenceReceiptId;
        }
        public string getCustomerId() {
            return this.CustomerId;
        }
        public void setCustomerId(string customerId) {
            this.CustomerId = customerId;
        }
        public string getCustomerIdType() {
            return this.CustomerIdType;
        }
        public void setCustomerIdType(string customerIdType) {
            this.CustomerIdType = customerIdType;
        }
        public void setPkp(string pkp) {
            this.pkp = pkp;
        }
        public void setOkp(string okp) {
            this.okp = okp;
        }
        public string getMunicipality() {
            return this.municipality;
        }
        public void setMunicipality(string municipality) {
            this.municipality = municipality;
        }
        public string getBuildingNumber() {
            return this.buildingNumber;
        }
        public void setBuildingNumber(string buildingNumber) {
            this.buildingNumber = buildingNumber;
        }
        public string getPostalCode() {
            return this.postalCode;
        }
        public void setPostalCode(string postalCode) {
            this.postalCode = postalCode;
        }
        public string getPropertyRegistrationNumber() {
            return this.propertyRegistrationNumber;
        }
        public void setPropertyRegistrationNumber(string propertyRegistrationNumber) {
            this.propertyRegistrationNumber = propertyRegistrationNumber;
        }
        public string getStreetName() {
            return this.streetName;
        }
        public void setStreetName(string streetName) {
            this.streetName = streetName;
        }
        public string getAxisX() {
            return this.axisX;
        }
        public void setAxisX(string axisX) {
            this.axisX = axisX;
        }
        public string getAxisY() {
            return this.axisY;
        }
        public void setAxisY(string axisY) {
            this.axisY = axisY;
        }
        public string getLocationOther() {
            return this.locationOther;
        }
        public void setLocationOther(string locationOther) {
            this.locationOther = locationOther;
        }
        public string getTaxFreeAmount() {
            return this.TaxFreeAmount;
        }
        public void setTaxFreeAmount(string taxFreeAmount) {
            // null is stored as empty, matching the field's initial value.
            this.TaxFreeAmount = taxFreeAmount ?? string.Empty;
        }
        public string getExternalId() {
            return this.externalId;
        }

        public void setExternalId(string externalId) {
            this.externalId = externalId;
        }

        /// <summary>
        /// Returns the result of Clone as a TaxisDrvRekap instead of the held summary, or null when
        /// no summary exists or Clone returns another type.
        /// </summary>
        public TaxisDrvRekap getRekapitulaciaDPH() {
            TaxisDrvRekap summary = null;
            if(this.VatSummary != null) {
                summary = this.VatSummary.Clone() as TaxisDrvRekap;
            }
            return summary;
        }
    }
}
