/*
 * Collects the header of a receipt registration request (document type code, total to pay, VAT
 * bases and amounts, payments, identifiers and print parameters) and writes it as a TaxisMsg XML
 * fragment. Amount setters pass each value through RoundAndCheck, which rejects values with more
 * decimals than NumberOfDecimalPlaces, and AmountsSet fills the whole group at once. Calling
 * Validate before DajPartXml matters: besides its checks, it installs a default payment when none
 * is given, so the XML then carries payment attributes. The rounding and format settings are
 * static and shared by every instance.
 */
using System;
using System.IO;
using System.Xml;
using TaxisDrv.Print;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System.Text;

namespace TaxisDrvAPI
{
	public partial class RegisterReceiptRequest : IRestApiParams
	{
		#region Pripomienkove Konstanty
		/// <summary>
		/// Document type codes compared with DruhDokladu in DajPartXml to decide which attributes
		/// and child elements are written.
		/// </summary>
		protected const string NEPLATNY_DOKLAD = "ND";
		protected const string POKLADNICNY_DOKLAD = "PD";
		protected const string UHRADA_FAKTURY = "UF";
		protected const string VYBER = "VY";
		protected const string VKLAD = "VK";
		#endregion

		/// <summary>
		/// Backing fields for the amount properties; they are assigned only through setters that
		/// run RoundAndCheck, while Validate reads some of them directly.
		/// </summary>
		private double _amountTaxFree;
		private double _amountVatBasic;
		private double _amountVatReduced;
		private double _amountTaxBaseBasic;
		private double _amountTaxBaseReduced;
		private double _pckAmount;
		private double _roundAmount;

		/// <summary>
		/// Receipt lines, written as a TaxisItems element only for PD or IP documents and only when
		/// the collection is non-empty.
		/// </summary>
		protected PokladnicnyDokladPolozky items;

		public RegisterReceiptRequest()
		{
			// DateTime.MinValue marks the verification date as unset.
			DatumOverenia = DateTime.MinValue;
		}

		internal RegisterReceiptRequest( string typ ): this()
		{
			// The type code decides in DajPartXml whether VAT amounts and items are written;
			// PrintParams is created here so AddPrintParam works, whereas the parameterless
			// constructor leaves it null.
			this.DruhDokladu = typ;
			this.PrintParams = new PrintParams();
		}

        /// <summary>
        /// Decimal places enforced by every amount setter; it must stay declared before _format,
        /// because static field initializers run in textual order and _format reads it.
        /// </summary>
        internal static int NumberOfDecimalPlaces = 2;
        /// <summary>
        /// Built from NumberOfDecimalPlaces: with 2 places the pattern is 0.00, so
        /// FormatQuantity(1.5) yields 1.50 under a culture with a point as decimal separator.
        /// </summary>
        private static string _format = "0." + new String('0', NumberOfDecimalPlaces);
        /// <summary>
        /// Kept apart from NumberOfDecimalPlaces; this is the value GNumberOfDecimalPlaces reports.
        /// </summary>
        private static int _rounding = 4;

        internal static void SNumberOfDecimanalPlaces(int i)
        {
            // Only _rounding and _format change here; NumberOfDecimalPlaces, which the amount
            // setters use, keeps its value.
            _rounding = i;
            _format = "0." + i.ToString();
        }

        internal static int GNumberOfDecimalPlaces()
        {
            return _rounding;
        }

        public static string FormatQuantity(double hodnota) {
            return hodnota.ToString(_format, TaxisDrvAPI.InvariantCultureInfo);
        }

        internal static double RoundAndCheck(double upB, int precesia, string pole) {
            // Returns the value unrounded when it already fits precesia decimals, otherwise throws
            // code 5001 naming the field. For 1.234 with 2 places, rounding gives 1.23, the string
            // forms differ and the absolute values differ by 0.004, so it throws; 1.23 rounds to
            // itself and is returned as is.
            double upA = Math.Round(upB, precesia);
            if (upA != upB) {
                if ((Math.Round(upB, precesia).ToString() != upB.ToString()) && ((Math.Abs(upA) - Math.Abs(upB)) != 0)) {
                    throw new TaxisDrvAPIException(5001, "Hodnota atributu " + pole + ": " + upB + " nespĺňa zadaný počet cifier za  desatinnou čiarkou: " + precesia + ".");
                }
            }
            return upB;
        }
        
		/// <summary>
		/// Urcuje, ci sa má vytlačiť daňový doklad, alebo PK (v plnej forme, alebo len záznam to pamäte)
		/// </summary>
		[JsonConverter(typeof(StringEnumConverter))]
		public TlacVystup TlacVystup
		{
			get;
			set;
		}
		
        /// <summary>
		/// Pre neplatne doklady, (druh dokladu = ND) - rekapituluje originalny uctovny doklad.
		/// </summary>
		protected string ParagonNumber
		{
			get;
			set;
		}

        internal string DruhDokladu { get; set; }

        /// <summary>
		/// Pre neplatne doklady, (druh dokladu = ND) - rekapituluje originalny uctovny doklad.
		/// </summary>
		protected string InvoiceNumber
		{
			get;
			set;
		}

        /// <summary>
        /// Total to pay; it bypasses RoundAndCheck, and Validate and DajPartXml read it as the
        /// receipt total.
        /// </summary>
        private double _KUhrade = 0;
        internal double GKUhrade()
        {
            return _KUhrade;
        }
        internal void SKUhrade(double KUhrade)
        {
            _KUhrade = KUhrade;
        }

        /// <summary>
		/// Suma dane oslobodena.
		/// </summary>
		protected double TaxFreeAmount
		{
			get { 
				return _amountTaxFree; 
			}
			set { 
				_amountTaxFree = RoundAndCheck(value, NumberOfDecimalPlaces, "FreeAmount");
			}
		}
		
		/// <summary>
		/// Suma dane zakladnej sadzby.
		/// </summary>
		protected double BasicVatAmount
		{
			get { return _amountVatBasic; }
			set { _amountVatBasic = RoundAndCheck(value, NumberOfDecimalPlaces, "VatAmount"); }
		}
		
		/// <summary>
		/// Suma dane znizenej 1 sadzby.
		/// </summary>
		protected double ReducedVatAmount
		{
			get { return _amountVatReduced; }
			set { _amountVatReduced = RoundAndCheck(value, NumberOfDecimalPlaces, "DiscountedVatAmount"); }
		}
		
		/// <summary>
		/// Suma zakladu dane zakladnej sadzyb.
		/// </summary>
		protected double TaxBaseBasic
		{
			get { return _amountTaxBaseBasic; }
			set { _amountTaxBaseBasic = RoundAndCheck(value, NumberOfDecimalPlaces, "BaseOfVatFromBasicRate"); }
		}
		
		/// <summary>
		/// Suma zakladu dane znizenych 1 sadzyb.
		/// </summary>
		protected double TaxBaseReduced
		{
			get { return _amountTaxBaseReduced; }
			set { _amountTaxBaseReduced = RoundAndCheck(value, NumberOfDecimalPlaces, "BaseOfVatFromReducedRate"); }
		}

		/// <summary>
		/// Suma PCK
		/// </summary>
		protected double PckAmount
		{
			get { return _pckAmount; }
			set { _pckAmount = RoundAndCheck(value, NumberOfDecimalPlaces, "PckAmount"); }
		}

		/// <summary>
		/// Zaokruhlovanie
		/// </summary>
		protected internal double RoundAmount
		{
			get { return _roundAmount; }
			set { _roundAmount = RoundAndCheck(value, NumberOfDecimalPlaces, "RoundAmount "); }
		}

        private Platba _platba;
        internal Platba GPlatba() {
            return _platba;
        }
        internal void SPlatba(Platba Platba) {
            _platba = Platba;
        }

		protected DateTime IssueDate
		{
			get;
			set;
		}

		/// <summary>
		/// Identifikator zakaznika z externej databazy
		/// </summary>
		public string IxmevexZakaznikId
		{
			get;
			set;
		}

		/// <summary>
		/// Pri vystavovani dokladu overi duplicitu podla hlavičky dokladu D: okamih vystavenia dokladu, S: suma dokladu, P: doklad vratený parsovaný z Parameter.Value a výsledok C: true/false - existuje/neexistuje
		/// V systéme sa zároveň neposiela do TKK.
		/// </summary>
		public bool OverujDuplicitu
		{
			get;
			set;
		}

		/// <summary>
		/// Ak nie je nastavená hodnota OverujDuplicitu, tak DatumOverenia je ignorovaný.
		/// </summary>
		public DateTime DatumOverenia
		{
			get;
			set;
		}

        /// <summary>
        /// Ak je true tak po vytlačení dokladu sa pokusi otvorit zasuvku
        /// </summary>
        public bool OtvorZasuvku { get; set; }


        /// <summary>
		/// Identifikator dokladu v ext.systeme
		/// </summary>
		public string ExtId
		{
			get;
			set;
		}

		/// <summary>
		/// Identifikator zakaznika vyzadovany sekciou nasho pristupu k DPH.
		/// </summary>
		public string ZakaznikId
		{
			get { return null; }
			set { }
		}

		/// <summary>
		/// Typ identifikacie zakaznika
		/// </summary>
		public TypIdentifikacieZakaznik ZakaznikTypId
		{
			get { return TypIdentifikacieZakaznik.NIE_JE; }
			set { }
		}

		/// <summary>
		/// Dodatkovy konsolidacny parameter pre potreby IDS - identifikator osoby
		/// </summary>
		public string DKP
		{
			get;
			set;
		}

        /// <summary>
        /// Definicia parametrov tlace
        /// </summary>
	    public PrintParams PrintParams { get; set; }

        /// <summary>
        /// Umožňuje špecifikovať netlačový výstup pre PK. 
        /// </summary>
        [JsonProperty("printer")]
        public string Printer { get; set; }

        /// <summary>
        /// Akcio šetrí neodoslané doklady. Pri neplatnom doklade primárny doklad, pri platnom paragonový blok. 
        /// </summary>
        public TypOdoslaniaNeodoslanych OdosliNeodoslane { get; set; }

        public Platidla Platidla { get; set; }

		/// <summary>
		/// Nastavi prislusnu polozku (key) v slovniku PrintParams
		/// </summary>
		/// <param name="key"></param>
		/// <param name="value"></param>
		/// <returns></returns>
		public PrintParams AddPrintParam( string key, string value )
		{
			// Throws NullReferenceException if PrintParams is null, as after the parameterless
			// constructor; returns the same instance so calls can be chained.
			this.PrintParams.Add( key, value );
			return this.PrintParams;
		}

		internal void AmountsSet( double totalAmount, double basicVatBaseAmount, double reducedVatBaseAmount,
			double basicAmount, double reducedAmount, double freeAmount )
		{
			// The total is stored unchecked; each following setter may throw code 5001, and values
			// assigned before the failing one stay in place.
			this.SKUhrade( totalAmount );
			TaxBaseBasic = basicVatBaseAmount;
			TaxBaseReduced = reducedVatBaseAmount;
			BasicVatAmount = basicAmount;
			ReducedVatAmount = reducedAmount;
			TaxFreeAmount = freeAmount;
		}

        internal void AmountsSet( double upTotalAmount, double upBasicVatBaseAmount, double upReducedVatBaseAmount,
			double upBasicAmount, double upReducedAmount, double upFreeAmount, double upPckAmount )
		{
			// Same as the six-argument overload plus PckAmount, which that overload leaves
			// untouched.
			this.SKUhrade( upTotalAmount );
			TaxBaseBasic = upBasicVatBaseAmount;
			TaxBaseReduced = upReducedVatBaseAmount;
			BasicVatAmount = upBasicAmount;
			ReducedVatAmount = upReducedAmount;
			TaxFreeAmount = upFreeAmount;
			PckAmount = upPckAmount;
		}

		#region Serialization

		private string GetIssueDate( DateTime Datum ) {
            // The format yields 25 characters ending in an offset such as +05:30; the first 22
            // keep everything up to the offset hours, and appending :00 always writes the offset
            // minutes as 00, so +05:30 becomes +05:00.
            string datum = Datum.ToString( "yyyy-MM-ddTHH:mm:sszzz" );
            datum = datum.Substring( 0, 22 ) + ":00";
            return datum;
		}

        internal virtual void Validate( bool allowsCorrectionPresenceZero, bool applyDefaults, TaxisDrv.Print.PrintSettings.PaymentDefs PaymentDefs )
		{
            // A paragon number is rejected unless IssueDate has been set away from
            // DateTime.MinValue.
            if ( !string.IsNullOrEmpty( ParagonNumber ) && IssueDate == DateTime.MinValue ) {
			    throw new TaxisDrvAPIException( "Ak je zadané číslo pôvodného paragónu, je nutné zadať aj dátum vytvorenia daňového dokladu" );
            }

				// When corrections may not carry amounts, any non-zero VAT base or VAT amount
				// throws; the tax-free and PCK amounts are not checked.
				if ( allowsCorrectionPresenceZero == false ) {
					if ( this._amountTaxBaseBasic != 0.00 || this._amountTaxBaseReduced != 0.00 || this._amountVatBasic != 0.00 || this._amountVatReduced != 0.00 ) {
						throw new TaxisDrvAPIException( "Stornovanie unikátov v danom type dokladu nie je podporované" );
					}

				}

				// Given payments are checked against the total converted to decimal; otherwise,
				// including a non-null but empty array, one P1 payment equal to the total with
				// rate 1 and zero Vydavok replaces Platidla.
				if ( this.Platidla != null && this.Platidla.PouzitePlatidla != null && this.Platidla.PouzitePlatidla.Length > 0 ) {
					this.Platidla.CheckPayments( applyDefaults, (decimal)this._KUhrade, DruhDokladu, PaymentDefs );
				} else {
					var PouzitePlatidlo = new Platidla() { Vydavok = 0.0M };
					PouzitePlatidlo.PouzitePlatidla = new Platidlo[] { new Platidlo() { Typ = TypPlatidla.P1, HodnotaM = (decimal)this._KUhrade, Hodnota = (decimal)this._KUhrade, Kurz = 1M } };
					this.Platidla = PouzitePlatidlo;
				}
		}

        internal virtual string DajPartXml() {
            StringBuilder builder;
            // builder is held outside the writers so its text can be read after both using blocks
            // end, once the disposed XmlWriter has flushed its output.
            using (StringWriter sw = new StringWriter( builder = new StringBuilder() )) {
                using (XmlWriter writer = XmlWriter.Create( sw, new XmlWriterSettings {
                    CheckCharacters = true } )) {

                    writer.WriteStartElement( "TaxisMsg" );
                    writer.WriteAttributeString( "type", DruhDokladu );
                    // Amounts use the #,##0.00 pattern: 1234.5 becomes 1,234.50 when the culture
                    // uses comma grouping and a point decimal.
                    writer.WriteAttributeString( "TotalAmount", GKUhrade().ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );

                    if ( this.Platidla != null && this.Platidla.PouzitePlatidla != null && this.Platidla.PouzitePlatidla.Length > 0 ) {
                        foreach ( var PouzitePlatidlo in this.Platidla.PouzitePlatidla ) {
                            // Attribute names take the payment type's numeric value as suffix, so
                            // each payment adds PriceTypeN, RateN and ForeignCurrencyN; the rate
                            // pattern 0.#### prints 1 as 1 and 1.25 as 1.25.
                            writer.WriteAttributeString( string.Format( "PriceType{0}", (int)PouzitePlatidlo.Typ ), PouzitePlatidlo.GetHodnota().ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                            writer.WriteAttributeString( string.Format( "Rate{0}", (int)PouzitePlatidlo.Typ ), PouzitePlatidlo.GetKurz().ToString( "0.####", TaxisDrvAPI.InvariantCultureInfo ) );
                            writer.WriteAttributeString( string.Format( "ForeignCurrency{0}", (int)PouzitePlatidlo.Typ ), PouzitePlatidlo.GetHodnotaM().ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        }
                        // Back takes GetVydavok and is written once, after all payments.
                        writer.WriteAttributeString( "Back", this.Platidla.GetVydavok().ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                    }

                    if ( ZakaznikTypId != TypIdentifikacieZakaznik.NIE_JE && !string.IsNullOrEmpty( ZakaznikId ) ) {
                        writer.WriteAttributeString( "AccountID", ZakaznikId );
                        writer.WriteAttributeString( "SubId", ZakaznikTypId.ToString() );
                    }

                    if ( !string.IsNullOrEmpty( ExtId ) ) {
                        writer.WriteAttributeString( "ExtID", ExtId );
                    }

                    // DateTime.MinValue means no issue date, so the attribute is skipped.
                    if ( IssueDate != DateTime.MinValue ) {
                        writer.WriteAttributeString( "IssueDate", GetIssueDate( IssueDate ) );
                    }

                    if ( !string.IsNullOrEmpty( InvoiceNumber ) ) {
                        writer.WriteAttributeString( "InvoiceNumber", InvoiceNumber );
                    }

                    if ( !string.IsNullOrEmpty( ParagonNumber ) ) {
                        // A paragon reference is written as a fixed ReceiptID of Paragon plus the
                        // number in idRef.
                        writer.WriteAttributeString( "ReceiptID", "Paragon" );  
                        writer.WriteAttributeString( "idRef", ParagonNumber );
                    }

                    //posielame len pri danovych dokladoch
                    if ( DruhDokladu != NEPLATNY_DOKLAD /*ND*/ && DruhDokladu != UHRADA_FAKTURY && DruhDokladu != VKLAD ) {
                        // These amounts are written for every type except ND, UF and VK, so PD and
                        // VY documents carry them.
                        writer.WriteAttributeString( "FreeAmount", TaxFreeAmount.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        writer.WriteAttributeString( "DiscountedVatAmount", ReducedVatAmount.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        writer.WriteAttributeString( "VatAmount", BasicVatAmount.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        writer.WriteAttributeString( "BaseOfVatFromBasicRate", TaxBaseBasic.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        writer.WriteAttributeString( "BaseOfVatFromReducedRate", TaxBaseReduced.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                        writer.WriteAttributeString( "PckAmount", PckAmount.ToString( "#,##0.00", TaxisDrvAPI.InvariantCultureInfo ) );
                    }
                    if ( this.PrintParams != null ) {
                        this.PrintParams.ToXml( writer, "PrintParams" );
                    }

                    if ( DruhDokladu == POKLADNICNY_DOKLAD || DruhDokladu == "IP" ) {
                        // An empty or null item list writes no TaxisItems element.
                        if ( items != null && items.Count > 0 ) {
                            writer.WriteStartElement( "TaxisItems" );
                            foreach ( PokladnicnyDokladPolozka polozka in items ) {
                                polozka.ToXml( writer, TaxisDrvAPI.InvariantCultureInfo );
                            }
                            writer.WriteEndElement();
                        }
                    }

                    writer.WriteEndElement();
                }
            }
            return builder.ToString();
        }
		#endregion

        /// <summary>
        /// Virtual, so derived request types can supply their own action and response type.
        /// </summary>
        public virtual String GetRestAction() {
            return String.Empty;
        }

        public virtual Type GetResponseType() {
            return typeof(TaxisDrvAPISendStatus);
        }
    }
}
