/*
 * Parses an XML description of a cash register and its owner into a fixed set of string fields,
 * checks that the key identifiers are present, and exposes the values to the rest of the driver.
 * The constructor does all the reading in one forward pass over the XML, so every field is set
 * once, at construction, and stays null if its element never appears. GetParam maps request names
 * onto those fields and composes address lines and attribute text from them, while the getters and
 * boolean properties read the same fields directly. MessageConstants holds the service endpoints
 * and the names and versions of this driver.
 */
using System;
using System.IO;
using System.Xml;
using System.Net;
using System.Web;

namespace TaxisDrv.WebClient {
    /*
     * Identification data of the cash receipt register
     */
    public class IdentityData {
		/// <summary>
		/// The constructor never sets this field, so it stays null until a caller assigns a
		/// picture.
		/// </summary>
		public TaxisDrvPicture Logo;

        // Premenn? globálnej triedy metód So_datami_z_XML súboru a alšie
		private string gDic;                       // 0
		private string gIco;                       // 1
		private string gIcDph;                     // 2
		private string gCorporateBodyFullName;     // 3
		private string gOrganizationUnitName;      // 4 meno predajného miesta

		private string gCashRegisterCode;          // 5
		private string gCashRegisterType;          // 6

		/// <summary>
		/// Address fields of the corporate body: they are filled from address elements read while
		/// no organizationUnit section is open.
		/// </summary>
		private string gCountry;                   // 7
		private string gMunicipality;              // 8
		private string gStreetName;                // 9
		private string gBuildingNumber;            // 10
		private string gPropertyRegistrationNumber;// 11
		private string gPostalCode;                // 12

		/// <summary>
		/// Address fields of the sales point: they are filled from the same element names read
		/// between an organizationUnitName element and the closing organizationUnit tag.
		/// </summary>
		private string gOrganizationUnitMunicipality;            // 13
		private string gOrganizationUnitStreetName;              // 14
		private string gOrganizationUnitBuildingNumber;          // 15
		private string gOrganizationUnitPropertyRegistrationNumber;// 16
		private string gOrganizationUnitPostalCode;              // 17
		private string gOrganizationUnitCountry;                 // 18

        /// <summary>
        /// Throws TaxisDrvWebClientException if the XML cannot be read, and TaxisDrvException if
        /// the required values are missing or the IČO is not numeric.
        /// </summary>
        public IdentityData(string xml) {
            try {
                using (StringReader sr = new StringReader(xml)) {
                    using (XmlTextReader xtr = new XmlTextReader(sr)) {
                        xtr.WhitespaceHandling = WhitespaceHandling.None;
                        // Ignoring the DTD and clearing the resolver keeps the reader from loading
                        // any external resource named in the input.
                        xtr.DtdProcessing = DtdProcessing.Ignore;
                        xtr.XmlResolver = null;
                        // Decides which set of fields the shared address element names go to. It
                        // turns on at an organizationUnitName element and off at the end of
                        // organizationUnit.
                        bool existsOrganizationUnitName = false;
                        while (xtr.Read()) {
                            if (xtr.NodeType == XmlNodeType.Element) {
                                switch (xtr.LocalName) {
                                    case "taxpayerId":
                                        // The pattern used in each case below: the extra Read
                                        // steps onto the node right after the start tag, and its
                                        // Value is the element's text when the element holds plain
                                        // text.
                                        xtr.Read();
                                        gDic = xtr.Value;
                                        break;
                                    case "vatRegisterId":
                                        xtr.Read();
                                        gIco = xtr.Value;
                                        break;
                                    case "icDphId":
                                        xtr.Read();
                                        gIcDph = xtr.Value;
                                        break;
                                    case "organizationUnitName":
                                        existsOrganizationUnitName = true;
                                        break;
                                    case "corporateBodyFullName":
                                        xtr.Read();
                                        gCorporateBodyFullName = xtr.Value;
                                        break;
                                    case "cashRegisterCode":
                                        xtr.Read();
                                        gCashRegisterCode = xtr.Value;
                                        break;
                                    case "cashRegisterType":
                                        xtr.Read();
                                        gCashRegisterType = xtr.Value;
                                        break;
                                    case "country":
                                        xtr.Read();
                                        // For example, a country element inside organizationUnit
                                        // after organizationUnitName goes to
                                        // gOrganizationUnitCountry, while one before it goes to
                                        // gCountry.
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitCountry = xtr.Value;
                                        else
                                            gCountry = xtr.Value;
                                        break;
                                    case "municipality":
                                        xtr.Read();
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitMunicipality = xtr.Value;
                                        else
                                            gMunicipality = xtr.Value;
                                        break;
                                    case "streetName":
                                        xtr.Read();
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitStreetName = xtr.Value;
                                        else
                                            gStreetName = xtr.Value;
                                        break;
                                    case "buildingNumber":
                                        xtr.Read();
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitBuildingNumber = xtr.Value;
                                        else
                                            gBuildingNumber = xtr.Value;
                                        break;
                                    case "propertyRegistrationNumber":
                                        xtr.Read();
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitPropertyRegistrationNumber = xtr.Value;
                                        else
                                            gPropertyRegistrationNumber = xtr.Value;
                                        break;
                                    case "postalCode":
                                        xtr.Read();
                                        if (existsOrganizationUnitName)
                                            gOrganizationUnitPostalCode = xtr.Value;
                                        else
                                            gPostalCode = xtr.Value;
                                        break;
                                } //end switch
                            } //end if(xtr.NodeType == XmlNodeType.Element)
                            else if(xtr.NodeType == XmlNodeType.EndElement) {
                                if(xtr.LocalName == "organizationUnit") {
                                    // Once the section closes, later address elements go back to
                                    // the corporate body fields.
                                    existsOrganizationUnitName = false;
                                }
                            }
                        } //end while
                    } //end using
                } //end using
            } catch (Exception e) {
                // Any failure while reading, such as malformed XML or a null string given to
                // StringReader, is wrapped with the InputParseError code, and the original
                // exception is kept as the inner one.
                throw new TaxisDrvWebClientException(
                    TaxisDrvErrorCode.WebClient.InputParseError, "Error while parsing xml data.", e);
            }

            // VALIDACIA MINIMALNE POZADOVANYCH INFORMACCI VO VSTUPNOM SUBORE
            if(String.IsNullOrEmpty(gDic) || String.IsNullOrEmpty(gCashRegisterCode)) {
                // This check runs after the readers are disposed and outside the try, so this
                // exception reaches the caller unwrapped. DIČ and cash register code are the only
                // required values.
                throw new TaxisDrvException(ErrorCode.InvalidInputData, "Neplatný vstupný súbor.");
            }

            // validaia dalších položiek

            if (!String.IsNullOrEmpty(gIco)) {
                try {
                    // The result is discarded: only parsing matters. Letters, a minus sign, or a
                    // number above UInt64.MaxValue all make it throw, and that becomes the error
                    // below.
                    Convert.ToUInt64(gIco);
                } catch(Exception) {
                    throw new TaxisDrvException(ErrorCode.InvalidInputData, "IČO nie je čislo.");
                }
            }
        }

		/*
         * Get Parameter By Name
         */
		public string GetParam(string param) {
			// Unknown names fall through to null, and so does a known name whose field was never
			// read.
			switch (param) {
				case "RegisterCode": return gCashRegisterCode;
				case "IcoOrganizacieUctovnictva": return gIco;
				case "DicOrganizacieUctovnictva": return gDic;
                case "MenoSpolocnostiUctovnictva":return gCorporateBodyFullName;
                case "AdresaOrganizacieUctovnictva" :
					// The building and registration numbers are each prefixed with '/' unless they
					// are "0" or null, and the outer slashes and spaces are then trimmed. For
					// example, street "Hlavná" with 12 and 5 gives "Hlavná, 12/5". With building
					// "0" and 5 it gives "Hlavná, 5". With neither number it gives "Hlavná, " with
					// the trailing separator.
					return String.Concat(gStreetName,", ",
						String.Concat((gBuildingNumber == "0" || gBuildingNumber == null) ? "" : "/"+gBuildingNumber,
							((gPropertyRegistrationNumber == "0" || gPropertyRegistrationNumber == null) ? "" : "/"+gPropertyRegistrationNumber))
							.Trim(new char[] { '/',' ' }));                
				case "IcDphOrganizacieUctovnictva": return gIcDph;
				case "CislePrevadzkarne": return gOrganizationUnitName;
				case "SpolocnostPrevadzkarne": return gCorporateBodyFullName;
                case "AdresaPrevadzkarne" :
					// This builds the same address line as above from the sales point fields.
					return String.Concat(gOrganizationUnitStreetName,", ",
						String.Concat((gOrganizationUnitBuildingNumber == "0" || gOrganizationUnitBuildingNumber == null) ? "" : "/"+gOrganizationUnitBuildingNumber,
                        	((gOrganizationUnitPropertyRegistrationNumber == "0" || gOrganizationUnitPropertyRegistrationNumber == null) ? "" : "/"+gOrganizationUnitPropertyRegistrationNumber))
							.Trim(new char[] { '/',' ', }));
				case "IcDphPrevadzkarne" : return gOrganizationUnitName;
				case "RegistracnyKodPokladnice" : return gCashRegisterCode;
				case "TypPokladnice" : return gCashRegisterType;
				case "Stat" : return gCountry;
				case "Obec" : return gMunicipality;
				case "Ulica" : return gStreetName;
				case "SupisneCislo" : return gBuildingNumber;
				case "OrientacneCislo" : return gPropertyRegistrationNumber;
				case "PSC" : return gPostalCode;
				case "Obec_Prevadzkarne" : return gOrganizationUnitMunicipality;
				case "Ulica_Prevadzkarne" : return gOrganizationUnitStreetName;
				case "SupisneCislo_Prevadzkarne" : return gOrganizationUnitBuildingNumber;
				case "OrientacneCislo_Prevadzkarne" : return gOrganizationUnitPropertyRegistrationNumber;
				case "PSC_Prevadzkarne" : return gOrganizationUnitPostalCode;
                case "Stat_Prevadzkarne" : return gOrganizationUnitCountry;
				// This yields exactly one of platca or neplatca and one of mobilny or stacionarny,
				// each followed by a space. For example, a set IČ DPH with type "mobilny" gives
				// "platca mobilny ".
				case "AtributyVstupnehoSuboru": return String.Concat(
						JePlatca ? "platca "  : String.Empty, 
						JeNeplatca ? "neplatca " : String.Empty, 
						JeMobilna ? "mobilny " : String.Empty, 
						JeStacionarna ? "stacionarny " : String.Empty);
			}
			return null;
		}
		/// <summary>
		/// The register counts as a VAT payer when any non-empty IČ DPH was read. JeNeplatca is
		/// always the opposite.
		/// </summary>
		public bool JePlatca { get { return !String.IsNullOrEmpty(gIcDph); } }
		public bool JeNeplatca { get { return String.IsNullOrEmpty(gIcDph); } }
		/// <summary>
		/// The type must match "mobilny" exactly, including case. Any other value, including null,
		/// makes JeStacionarna true.
		/// </summary>
		public bool JeMobilna { get { return gCashRegisterType == "mobilny"; } }
		public bool JeStacionarna { get { return gCashRegisterType != "mobilny"; } }

		/// <summary>
		/// These getters return the raw parsed values and may be null for elements that were not
		/// present.
		/// </summary>
		public string getDic() { return gDic; }
		public string getIco() { return gIco; }
		public string getIcDph() { return gIcDph; }
		public string getCorporateBodyFullName() { return gCorporateBodyFullName; }
		public string getOrganizationUnitName() { return gOrganizationUnitName; }
		public string getCashRegisterCode() { return gCashRegisterCode; }
		public string getCashRegisterType() { return gCashRegisterType; }
		public string getCountry() { return gCountry; }
		public string getMunicipality() { return gMunicipality; }
		public string getStreetName() { return gStreetName; }
		public string getBuildingNumber() { return gBuildingNumber; }
		public string getPropertyRegistrationNumber() { return gPropertyRegistrationNumber; }
		public string getPostalCode() { return gPostalCode; }
		public string getOrganizationUnitMunicipality() { return gOrganizationUnitMunicipality; }
		public string getOrganizationUnitStreetName() { return gOrganizationUnitStreetName; }
		public string getOrganizationUnitBuildingNumber() { return gOrganizationUnitBuildingNumber; }
		public string getOrganizationUnitPropertyRegistrationNumber() { return gOrganizationUnitPropertyRegistrationNumber; }
		public string getOrganizationUnitPostalCode() { return gOrganizationUnitPostalCode; }
		public string getOrganizationUnitCountry() { return gOrganizationUnitCountry; }
    }

	/// <summary>
	/// String constants shared across the driver: the production and test service endpoints, the
	/// WSDL location, and the vendor and product names and versions.
	/// </summary>
	public class MessageConstants {
        /// <summary>
        /// The production endpoint. The test constant below differs only in its host.
        /// </summary>
        public const string EKASA_URL           = "https://ekasa.financnasprava.sk/mdu/soap/services/v2";
        public const string EKASA_URL_TEST      = "https://iekasa.financnasprava.sk/mdu/soap/services/v2";
		public const string EKASA_URL_WSDL	    = "https://ekasa.financnasprava.sk/mdu/soap/services/v2/ekasa_v2.wsdl";

		public const string COMPANY_NAME        = "Example Systems Ltd.";
		public const string PPEKK_NAME          = "taxISdrv";
		public const string CHDU_NAME           = "taxIS.CHDU";
		public const string PPEKK_VERSION       = "2.0.9.0";
		public const string CHDU_VERSION        = "v1.01";
	}
}
