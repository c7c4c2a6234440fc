/*
 * Models a cash receipt request made of items, totals and an optional VAT breakdown, together with
 * the item class and item list it uses. Callers fill items through PridajPolozku, and each item
 * later writes itself as one XML element through ToXml, which checks the seller id pair and the
 * verbal-information rule. ProccessRegRequest rejects a breakdown that is set together with total
 * amounts, or that repeats a rate identifier, before it hands over to the base processing.
 * SelfCheck fills the inherited total amounts from the breakdown only for the length of the base
 * check and then zeroes them again. ToTaxisDrvRekap converts the breakdown into the DLL form and
 * adds the allowed rates.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml;
using System.Xml.Serialization;
using TaxisDrv;
using TaxisDrv.Common;
using static TaxisDrv.Print.PrintSettings;
using TaxisDrv.WebClient;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda modelujúca pokladničný doklad.
    /// </summary> 
    [XmlRoot("PokladnicnyDoklad")]
    public partial class PokladnicnyDokladParams : RegisterReceiptRequest
    {
        //rozpis DPH
        private RozpisDPH rozpisDPH;
        

        /// <summary>
        /// Konštruktor pokladnicneho dokladu.
        /// </summary>
        public PokladnicnyDokladParams() : base(TypDokladu.POKLADNICNY_POH.ToString())
        {
            // The item list and an empty VAT breakdown are created up front, so Polozky,
            // PridajPolozku and the RozpisDPH loops do not meet null on a new receipt.
            this.items = new PokladnicnyDokladPolozky();
            this.RozpisDPH = new RozpisDPH();
        }

        #region Pokladnicny doklad - ine metody

        /********************************************************************************/

        /// <summary>
        /// Prevedie PokladnicnyDoklad na TaxisDrvRekap doklad pouzity v DLL
        /// </summary>
        internal TaxisDrvRekap ToTaxisDrvRekap()
        {
            // Builds the DLL-side recap from the breakdown lines and then from the rates allowed
            // at the current time.
            TaxisDrvRekap pokladnicnyDoklad = new TaxisDrvRekap();
            // A null breakdown is replaced with an empty one, so no user lines are added and only
            // the allowed-rate lines below are added.
            if (this.RozpisDPH != null)
            {
                foreach (PolozkaRozpisuDPH polozkaRozpisu in this.RozpisDPH)
                {
                    try
                    {
                        // Each line's rate is checked against its level at the current time rather
                        // than at IssueDate.
                        TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven(System.DateTime.Now, polozkaRozpisu.Sadzba, polozkaRozpisu.Uroven.ToString(), String.Empty);
                    }
                    catch (TaxisDrvWebClientException tde)
                    {
                        // A web client failure during the rate check is rethrown as
                        // TaxisDrvException with code 1001 and the same message.
                        throw new TaxisDrvException(1001, tde.Message);
                    }
                    // The line is converted by PolozkaRozpisuDPH, which also looks up its
                    // identifier.
                    pokladnicnyDoklad.AddRozpisDPH(polozkaRozpisu.ToTaxisDrvPolozkaRozpisuDPH());
                }
            }
            else
                this.RozpisDPH = new RozpisDPH();
            // Every rate allowed now is then added through AddRozpisDPHQuiet with only its
            // identifier, level and rate filled, so its base and VAT keep their default values.
            foreach (PolozkaSadzbyDPH sadzba in TaxisDrvPovoleneSadzbyDPH.GetPovoleneSadzby(System.DateTime.Now, String.Empty))
            {
                TaxisDrvPolozkaRozpisuDPH polozka = new TaxisDrvPolozkaRozpisuDPH();
                polozka.Identifikator = sadzba.Identifikator;
                polozka.Uroven = sadzba.Uroven;
                polozka.Sadzba = sadzba.Sadzba;
                pokladnicnyDoklad.AddRozpisDPHQuiet(polozka);
            }
            // The rounding amount is the only total copied into the recap here.
            pokladnicnyDoklad.Zaokruhlenie = this.Zaokruhlenie;
            return pokladnicnyDoklad;
        }

        /********************************************************************************/

        #endregion

        /********************************************************************************/

        #region Atributy pokladnicneho dokladu

        /// <summary>
        /// Celková suma pokladničného dokladu.
        /// </summary>
        public double Suma
        {
            // Maps to the inherited Total, and writes go through setTotal instead of setting the
            // field directly.
            get { return this.Total; }
            set { this.setTotal(value); }
        }

        /// <summary>
        /// Platba dokladu.
        /// </summary>      
        public Platba Platba
        {
            // Maps to the inherited Payment, and writes go through setPayment.
            get { return this.Payment; }
            set { this.setPayment(value); }
        }

        /// <summary>
        /// Vráti sumu oslobodenú od DPH.
        /// </summary>
        /// <returns>vrati oslobodene</returns>        
        private double GetTaxFreeAmount()
        {
            // Each private get and set pair in this region wraps one inherited amount field one to
            // one, while SelfCheck and ProccessRegRequest read and write those fields directly.
            return TaxFreeAmount;
        }

        /// <summary>
        /// Nastavi hodnotu oslobodeneho.
        /// </summary>
        private void SetTaxFreeAmount(double amount)
        {
            this.TaxFreeAmount = amount;
        }

        /// <summary>
        /// Vráti základ zníženej sadzby DPH.
        /// </summary>
        private double GetTaxBaseReduced()
        {
            return this.TaxBaseReduced;
        }

        /// <summary>
        /// Nastaví základ zníženej sadzby DPH.
        /// </summary>
        private void SetTaxBaseReduced(double taxBaseReduced)
        {
            this.TaxBaseReduced = taxBaseReduced;
        }

        /// <summary>
        /// Vráti základ základnej sadzby DPH.
        /// </summary>
        private double GetTaxBaseBasic()
        {
            return this.TaxBaseBasic;
        }

        /// <summary>
        /// Nastaví základ základnej sadzby DPH.
        /// </summary>
        private void SetTaxBaseBasic(double taxBaseBasic)
        {
            this.TaxBaseBasic = taxBaseBasic;
        }

        /// <summary>
        /// Vráti hodnotu DPH zníženej sadzby.
        /// </summary>
        private double GetReducedVatAmount()
        {
            return this.ReducedVatAmount;
        }

        /// <summary>
        /// Nastaví hodnotu DPH zníženej sadzby.
        /// </summary>
        private void SetReducedVatAmount(double reducedVatAmount)
        {
            this.ReducedVatAmount = reducedVatAmount;
        }

        /// <summary>
        /// Vráti hodnotu DPH základnej sadzby.
        /// </summary>
        private double GetBasicVatAmount()
        {
            return this.BasicVatAmount;
        }

        /// <summary>
        /// Nastaví hodnotu DPH základnej sadzby.
        /// </summary>
        private void SetBasicVatAmount(double basicVatAmount)
        {
            this.BasicVatAmount = basicVatAmount;
        }

        /// <summary>
        /// Vráti sumu mimo DPH.
        /// </summary>
        private double GetPckAmount()
        {
            return this.PckAmount;
        }

        /// <summary>
        /// Nastaví sumu mimo DPH.
        /// </summary>
        private void SetPckAmount(double pckAmount)
        {
            this.PckAmount = pckAmount;
        }

        /// <summary>
        /// Vráti hodnotu zaokrúhlenia.
        /// </summary>
        public double Zaokruhlenie
        {
            // Backed by the inherited RoundAmount, which ToTaxisDrvRekap copies into the recap.
            get { return this.RoundAmount; }
            set { this.RoundAmount = value; }
        }

        /// <summary>
        /// Vráti rozpis DPH.
        /// </summary>
        public RozpisDPH RozpisDPH
        {
            get { return this.rozpisDPH; }
            set { this.rozpisDPH = value; }
        }

        /// <summary>
        /// Vráti datum pokladničného dokladu.
        /// </summary>        
        public DateTime Datum
        {
            // If left at DateTime.MinValue, ProccessRegRequest uses the current time instead when
            // it looks up rate identifiers.
            get { return this.IssueDate; }
            set { this.IssueDate = value; }
        }

        /// <summary>
        /// Vráti číslo paragonu.
        /// </summary>        
        public String CisloParagonu
        {
            get { return this.ParagonNumber; }
            set { this.ParagonNumber = value; }
        }
      
        /// <summary>
        /// Has no setter, so the list created in the constructor is filled in place and is
        /// serialized as an XML array named Polozky.
        /// </summary>
        [XmlArray("Polozky")]
        public PokladnicnyDokladPolozky Polozky
        {
            get { return this.items; }
        }

        /********************************************************************************/

        #endregion

        /********************************************************************************/
        

        /// <summary>
        /// Pridá položku pokladničného dokladu.
        /// </summary>
        /// <param name="polozka"></param>
        public void PridajPolozku(PokladnicnyDokladPolozka polozka)
        {
            // Goes through the list's own PridajPolozku, which appends without any check.
            items.PridajPolozku(polozka);
        }

        /// <summary>
        /// Names the REST action used for this request type.
        /// </summary>
        public override string GetRestAction()
        {
            return "pokladnicnyDoklad";
        }

        /// <summary>
        /// Validates the VAT breakdown before the base request processing runs.
        /// </summary>
        internal override void ProccessRegRequest(bool exchangeRateUsed, bool serviceModeOn, PaymentDefs allowedPayment)
        {
            DateTime issueDate = this.IssueDate;
            // A receipt with no issue date set is treated as issued now, for the identifier lookup
            // below.
            if (issueDate == DateTime.MinValue)
                issueDate = DateTime.Now;

            // ak je zadany rozpis DPH, nesmu byt zadane sumy totalu a sadzby sa nesmu opakovat
            if (this.RozpisDPH != null && this.RozpisDPH.Count > 0)
            {
                // A breakdown and total amounts are exclusive, so if any one of the six amounts is
                // nonzero the call fails with code 5001.
                if (this.PckAmount != 0 || this.BasicVatAmount != 0 || this.TaxBaseBasic != 0 || this.ReducedVatAmount != 0 || this.TaxBaseReduced != 0 || this.TaxFreeAmount != 0)
                    throw new TaxisDrvAPIException(5001, "Rozpis DPH nemoze byt nastaveny zaroven s castkami totalu!");

                // Holds the identifiers seen so far, so that a second line mapping to an
                // identifier already seen throws code 5001 naming its rate.
                List<String> identifikatoryRozpisu = new List<string>();
                string identifikator;
                foreach (PolozkaRozpisuDPH polozkaRozpisu in this.RozpisDPH)
                {
                    // This check uses the current time while the identifier below uses issueDate,
                    // and an exception it raises is not wrapped here, unlike in ToTaxisDrvRekap.
                    TaxisDrvPovoleneSadzbyDPH.JeValidnaSadzaPreUroven(System.DateTime.Now, polozkaRozpisu.Sadzba, polozkaRozpisu.Uroven.ToString(), String.Empty);
                    
                    identifikator = TaxisDrvPovoleneSadzbyDPH.GetIdentifikator(issueDate, polozkaRozpisu.Uroven.ToString(), polozkaRozpisu.Sadzba);
                    if (identifikatoryRozpisu.Contains(identifikator))
                        throw new TaxisDrv.TaxisDrvException(5001, String.Format("Viac polozek rozpisu DPH pre sadzbu: {0} !", polozkaRozpisu.Sadzba));

                    identifikatoryRozpisu.Add(identifikator);
                }
            }
            // Base processing runs only after every breakdown line has passed.
            base.ProccessRegRequest(exchangeRateUsed, serviceModeOn, allowedPayment);
        }

        /// <summary>
        /// Fills the totals from the breakdown only while the base self-check runs, then removes
        /// them again.
        /// </summary>
        internal override string SelfCheck()
        {
            //Nastavi sumy totalu podla rozpisu DPH
            if (this.RozpisDPH != null && this.RozpisDPH.Count > 0)
            {
                // Zeroing first keeps repeated calls from adding the breakdown on top of totals
                // from an earlier call.
                this.PckAmount = 0; this.BasicVatAmount = 0; this.TaxBaseBasic = 0; this.ReducedVatAmount = 0; this.TaxBaseReduced = 0; this.TaxFreeAmount = 0;
                foreach (PolozkaRozpisuDPH polozkaRozpisu in this.RozpisDPH)
                {
                    // Each addition is rounded to DecimalPlaces, and levels not listed are
                    // ignored; for example, two H lines with VAT 2.00 and 1.50 give BasicVatAmount
                    // 3.50, and one OBAL line with base 0.15 adds 0.15 to both PckAmount and
                    // TaxFreeAmount.
                    switch (polozkaRozpisu.Uroven)
                    {
                        case UrovenDPH.H:
                            this.BasicVatAmount = Math.Round((this.BasicVatAmount + polozkaRozpisu.DPH), DecimalPlaces);
                            this.TaxBaseBasic = Math.Round((this.TaxBaseBasic + polozkaRozpisu.Zaklad), DecimalPlaces);
                            break;
                        // Both reduced levels are summed into the same reduced amounts.
                        case UrovenDPH.D1:
                        case UrovenDPH.D2:
                            this.ReducedVatAmount = Math.Round((this.ReducedVatAmount + polozkaRozpisu.DPH), DecimalPlaces);
                            this.TaxBaseReduced = Math.Round((this.TaxBaseReduced + polozkaRozpisu.Zaklad), DecimalPlaces);
                            break;
                        // For level B only the base counts, added to the tax-free amount, and any
                        // VAT value on the line is not used.
                        case UrovenDPH.B:
                            this.TaxFreeAmount = Math.Round((this.TaxFreeAmount + polozkaRozpisu.Zaklad), DecimalPlaces);
                            break;
                        case UrovenDPH.OBAL:
                        case UrovenDPH.INE_MIMO_DPH:
                            this.PckAmount = Math.Round((this.PckAmount + polozkaRozpisu.Zaklad), DecimalPlaces);
                            this.TaxFreeAmount = Math.Round((this.TaxFreeAmount + polozkaRozpisu.Zaklad), DecimalPlaces);
                            break;
                    }
                }
            }
            // The base check sees the totals derived above.
            String ret = base.SelfCheck();

            //Vycisti sumy totalu nastavene podla rozpisu DPH
            if (this.RozpisDPH != null && this.RozpisDPH.Count > 0)
            {
                // Zeroing again keeps the totals at zero whenever a breakdown is set, which is the
                // state ProccessRegRequest requires.
                this.PckAmount = 0; this.BasicVatAmount = 0; this.TaxBaseBasic = 0; this.ReducedVatAmount = 0; this.TaxBaseReduced = 0; this.TaxFreeAmount = 0;
            }

            return ret;
        }

        /****************************************************************************************/
    }

    /// <summary>
    /// Položka pokladničného dokladu.
    /// </summary>
    [XmlRoot("Polozka")]
    public class PokladnicnyDokladPolozka
    {
        //Interne premenne triedy Regitracneho pokladnicneho dokladu pokladnice
        //--------------------------------------------------------------------
        private String refId = String.Empty;        // (44) kód produktu (produkt kód) (GTIN).                                    
        /// <summary>
        /// Both codes start as empty strings, so ToXml skips them unless a caller sets them.
        /// </summary>
        private String cisloPoukazu = String.Empty; // (50) Kód očakávaného plnenia (produkt kód) SP
        //--------------------------------------------------------------------
        
        private double cena;
        /// <summary>
        /// Quantity, price and unit price are stored as their setters return them after the
        /// decimal-place check.
        /// </summary>
        private double pocet;
        private double jednotkovaCena;

        /// <summary>
        /// The parameterless constructor leaves this at the enum default value.
        /// </summary>
        private PokladnicnyDokladTypPolozky typPolozky;

        private String nazov; // C (80) max 80 znakov

        private Double sadzbaDPH;

        private UrovenDPH urovenDPH;
        /// <summary>
        /// Backs ZaokruhleneDoCelychEurocentov and is written as the neplatca attribute.
        /// </summary>
        private bool neplatca;

        private string predavajuciId;
        private TypIdentifikaciePredavajuci predavajuciTypId;

        private string slovnaInformacia; // C (0-1) – nepovinný atribút, ak je vyplnený. Maximálny počet znakov je 1000

        /// <summary>
        /// Created by both constructors, so AddPrintParam works on a new item.
        /// </summary>
        private PrintParams printParams;

        /// <summary>
        /// Konštruktor.
        /// </summary>
        public PokladnicnyDokladPolozka()
        {
            // Both constructors default the VAT level to B and start with empty print parameters.
            this.printParams = new PrintParams();
            this.urovenDPH = UrovenDPH.B;
        }

        /// <summary>
        /// Konštruktor.
        /// </summary>
        /// <param name="typPolozky"></param>
        public PokladnicnyDokladPolozka(PokladnicnyDokladTypPolozky typPolozky)
        {
            this.typPolozky = typPolozky;
            // Same defaults as the parameterless constructor, with the item type set from the
            // argument.
            this.urovenDPH = UrovenDPH.B;
            this.printParams = new PrintParams();
        }

        #region setter a getter

        #region atributy s nepovinnym vypisom - C (0-1) 

        /// <summary>
        /// Vrati typ polozky.
        /// </summary>
        public PokladnicnyDokladTypPolozky TypPolozky
        {
            get { return typPolozky; }
            set { typPolozky = value; }
        }

        /// <summary>
        /// Vrati nazov polozky.
        /// </summary>
        public String Nazov
        {
            get { return nazov; }
            set { nazov = value; }
        }

        /// <summary>
        /// Vrati celkovu cenu polozky.
        /// </summary>
        public Double Cena
        {
            get { return this.cena; }
            // The value is passed through CheckDecimalPlaces with the receipt's decimal places and
            // a label for its messages, and the result is stored.
            set { this.cena = RegisterReceiptRequest.CheckDecimalPlaces(value, RegisterReceiptRequest.DecimalPlaces, TaxisDrvString7.GetString((int)TaxisDrvStringTable.Price, 7)); }
        }
        
        /// <summary>
        /// Vrati pocet polozky.
        /// </summary>
        public Double Pocet
        {
            get { return this.pocet; }
            // Quantity uses its own decimal-place limit from QuantityDecimalPlaces.
            set { this.pocet = RegisterReceiptRequest.CheckDecimalPlaces(value, RegisterReceiptRequest.QuantityDecimalPlaces(), TaxisDrvString7.GetString((int)TaxisDrvStringTable.Count, 7)); }
        }

        /// <summary>
        /// Vrati sadzbu DPH.
        /// </summary>
        public Double SadzbaDPH
        {
            get { return sadzbaDPH; }
            set { sadzbaDPH = value; }
        }
        
        public UrovenDPH UrovenDPH
        {
            get { return this.urovenDPH; }
            set { this.urovenDPH = value; }
        }

        /// <summary>
        /// Has no public access, and only ToXml sets it, to true for OBAL and INE_MIMO_DPH items.
        /// </summary>
        private bool ZaokruhleneDoCelychEurocentov
        {
            get { return neplatca; }
            set { neplatca = value; }
        }

        /// <summary>
        /// Vrati jednotkovu cenu polozky.
        /// </summary>
        public Double JednotkovaCena
        {
            get { return this.jednotkovaCena; }
            // Checked the same way as Cena.
            set { this.jednotkovaCena = RegisterReceiptRequest.CheckDecimalPlaces(value, RegisterReceiptRequest.DecimalPlaces, TaxisDrvString7.GetString((int)TaxisDrvStringTable.UnitPrice, 7)); }
        }

        /// <summary>
        /// Identifikátor položky. Napríklad EAN kód, SP kód, parťa, knižničný kód .. Maximálny počet znakov je 44.
        /// </summary>
        public String RefId
        {
            get { return this.refId; }
            set
            {
                // Null or empty is accepted, exactly 44 characters is accepted, and 45 or more
                // throws code 5001.
                if (!String.IsNullOrEmpty(value) && value.Length > 44)
                    throw new TaxisDrvAPIException(5001, "Identifikátor položky: " + value + " presahuje maximálny povolený počet znákov 44!");
                this.refId = value;
            }
        }

        /// <summary>
        /// Certifikačné číslo poukazu. Len pre položky 4 a 5. Maximálny počet znakov je 50.
        /// </summary>
        public String CisloPoukazu
        {
            get { return this.cisloPoukazu; }
            set
            {
                // Same rule as RefId, with a limit of 50 characters.
                if (!String.IsNullOrEmpty(value) && value.Length > 50)
                    throw new TaxisDrvAPIException(5001, "Číslo poukazu: " + value + " presahuje maximálny povolený počet znákov 50!");
                this.cisloPoukazu = value;
            }
        }

        /// <summary>
        /// Identifikátor rozhrania predávajúceho.
        /// </summary>
        public String PredavajuciId
        {
            get { return this.predavajuciId; }
            set { this.predavajuciId = value; }
        }

        /// <summary>
        /// Typ identifikácie rozhrania predávajúceho.
        /// </summary>
        public TypIdentifikaciePredavajuci PredavajuciTypId
        {
            get { return this.predavajuciTypId; }
            set { this.predavajuciTypId = value; }
        }

        /// <summary>
        /// Vrati textovu informaciu k polozke.
        /// </summary>
        public string SlovnaInformacia
        {
            get { return slovnaInformacia; }
            set { slovnaInformacia = value; }
        }

        /// <summary>
        /// Vrati parametre vypisu k polozke.
        /// </summary>
        public PrintParams PrintParams
        {
            get { return this.printParams; }
            set { this.printParams = value; }
        }
        #endregion

        /// <summary>
        /// Prida parameter vypisu k polozke.
        /// </summary>
        /// <param name="key">kliec</param>
        /// <param name="value">hodnota</param>
        public PrintParams AddPrintParam(string key, string value)
        {
            // The key must match the PrintParams key pattern, and the returned collection allows
            // chained calls.
            return this.printParams.AddPrintParam(key, value);
        }

        #endregion

        /// <summary>
        /// Vrati polozku ako XML.
        /// </summary>
        /// <param name="writer">XmlTextWriter stream</param>
        /// <param name="cultureInfo">Nastavenie synchonizacie na Europske typy</param>
        internal void ToXml(XmlWriter writer, CultureInfo cultureInfo)
        {
            // Writes one PolozkaDokladu element, checking seller and verbal-information rules as
            // it goes.
            writer.WriteStartElement("PolozkaDokladu");
            writer.WriteAttributeString("typPolozkyKod", this.TypPolozky.ToString());

            if (!string.IsNullOrEmpty(this.Nazov))
            {
                // Truncation to 80 characters happens before the semicolons and quotes are
                // removed, so an 85-character name with two semicolons in its first 80 characters
                // is written as 78 characters.
                if (this.Nazov.Length > 80)
                    writer.WriteAttributeString("nazovPolozky", this.Nazov.Substring(0, 80).Replace(";", string.Empty).Replace("\"", string.Empty).Replace("'", string.Empty));
                else
                    writer.WriteAttributeString("nazovPolozky", this.Nazov.Replace(";", string.Empty).Replace("\"", string.Empty).Replace("'", string.Empty));
            }

            // Price is always written with two decimals in the given culture, for example 3.5
            // becomes 3.50 with an invariant or English culture.
            writer.WriteAttributeString("cenaPolozkyVras", this.Cena.ToString("0.00", cultureInfo));
            // Quantity formatting is delegated to RegisterReceiptRequest.FormatQuantity rather
            // than a fixed pattern.
            writer.WriteAttributeString("pocetMJ", RegisterReceiptRequest.FormatQuantity(this.Pocet));

            // Empty codes produce no attribute at all.
            if (!string.IsNullOrEmpty(this.RefId))
                writer.WriteAttributeString("refId", this.RefId);

            if (!string.IsNullOrEmpty(this.CisloPoukazu))
                writer.WriteAttributeString("TESTcisloPoukazu", this.CisloPoukazu);

            // The seller id and its type are written only as a pair, and type INE counts as no
            // type.
            if (this.PredavajuciTypId != TypIdentifikaciePredavajuci.INE && !string.IsNullOrEmpty(this.PredavajuciId))
            {
                writer.WriteAttributeString("predavajuciId", this.PredavajuciId);
                writer.WriteAttributeString("predavajuciTypIdentifikacie", this.PredavajuciTypId.ToString());
            }
            // ak je zadane len id predavajuceho alebo len typ id predavajuceho, je to chyba
            else if (!String.IsNullOrEmpty(this.PredavajuciId) || this.PredavajuciTypId != TypIdentifikaciePredavajuci.INE)
                throw new TaxisDrvAPIException("Ak sa posiela id predávajúceho tak je nutné aj poslať typ idntifikácie predávajúceho a naopak!");

            // pre obal a ine mimo DPH sa nastavi priznak neplatca
            if(this.UrovenDPH == UrovenDPH.OBAL || this.UrovenDPH == UrovenDPH.INE_MIMO_DPH)
                this.ZaokruhleneDoCelychEurocentov = true;

            // The flag set above is never cleared here, so it stays true if UrovenDPH is later
            // changed, and bool.ToString writes it as True or False.
            writer.WriteAttributeString("neplatca", this.ZaokruhleneDoCelychEurocentov.ToString());
            writer.WriteAttributeString("urovenDPH", this.UrovenDPH.ToString());

            // A zero unit price leaves out the attribute.
            if (this.JednotkovaCena != 0)
                writer.WriteAttributeString("jednotkovaCena", this.JednotkovaCena.ToString("0.00", cultureInfo));

            // slovnu informaciu je mozne nastavit polozke len ak sa nezada sadzba DPH 
            if(!String.IsNullOrEmpty(this.SlovnaInformacia))
            {                
                    // Verbal information is allowed only while SadzbaDPH is zero, and a nonzero
                    // rate with text throws.
                    if (this.SadzbaDPH != 0)
                        throw new TaxisDrvAPIException("K položke paragonu sa nemôže zadať sadzba DPH ak sa zadáva daná položka slovnou informáciou!");
                    writer.WriteAttributeString("slovnaInformacia", this.SlovnaInformacia);
            }
                                    
            // The rate is always written, even when it is zero.
            writer.WriteAttributeString("TESTsadzbaDPH_TOTAL", this.SadzbaDPH.ToString("0.00", cultureInfo));

            if (this.PrintParams != null)
            {
                // Written as a child element, and PrintParams.ToXml writes nothing when the
                // dictionary is empty.
                this.PrintParams.ToXml(writer, "parametryVypisuPolozky");
            }

            writer.WriteEndElement();
        }
    }

    /// <summary>
    /// Zoznam položiek pokladničného dokladu.
    /// </summary>
    [XmlRoot("Polozky")]
    public class PokladnicnyDokladPolozky : List<PokladnicnyDokladPolozka>
    {
        /// <summary>
        /// Konštruktor.
        /// </summary>
        public PokladnicnyDokladPolozky() { }

        /// <summary>
        /// Pridá položku.
        /// </summary>
        /// <param name="polozka">položka</param>
        public new void Add(PokladnicnyDokladPolozka polozka)
        {
            // The new keyword hides List.Add, so a call through a List reference reaches base.Add
            // directly; both paths append the item unchanged.
            base.Add(polozka);
        }

        /// <summary>
        /// Pridá položku.
        /// </summary>
        /// <param name="polozka">položka</param>
        public void PridajPolozku(PokladnicnyDokladPolozka polozka)
        {
            // Same effect as Add.
            base.Add(polozka);
        }
    }
}
