/*
 * Exposes a company's identification and address data, either read from a wrapped IdentityData or
 * held in local fields. Each getter checks whether an IdentityData was passed to the internal
 * constructor and, if so, returns its value; otherwise it returns the local field. Setters always
 * write the local field, so on an instance that wraps IdentityData a set value is stored but never
 * returned. Instances made with the public constructor act as plain data holders whose getters
 * return what was set.
 */
using TaxisDrv.WebClient;
using TaxisDrvAPI;

namespace TaxisDrvAPI
{
    public class IdentifikacneUdaje
    {
        /// <summary>
        /// Null for instances made with the public constructor. When set, it takes precedence over
        /// every local field in the getters.
        /// </summary>
        private IdentityData identityData = null;

        public IdentifikacneUdaje()
        {
        }

        /// <summary>
        /// The getters call into the wrapped object on each access rather than copying its values
        /// here.
        /// </summary>
        internal IdentifikacneUdaje(IdentityData identityData)
        {
            this.identityData = identityData;
        }

        /// <summary>
        /// Local fallback values for each property, used only while identityData is null.
        /// </summary>
        private string DIC;
        private string ICO;
        private string ICDPH;
        private string nazovFirmy;
        private string nazovOrganizacnejJednotky;
        private string dkp;
        private string typPokladne;
        /// <summary>
        /// Both flags default to false and are returned only when no IdentityData is wrapped.
        /// </summary>
        private bool jePlatcaDph = false;
        private bool jeMobilna = false;
        private string krajina;
        private string mesto;
        private string ulica;
        private string orientacneCislo;
        private string supisneCislo;
        private string psc;
        private string organizationUnitMunicipality;
        private string organizationUnitStreetName;
        private string organizationUnitBuildingNumber;
        private string organizationUnitPropertyRegistrationNumber;
        private string organizationUnitPostalCode;
        private string organizationUnitCountry;

        /// <summary>
        /// All properties follow this pattern: while identityData is present the getter returns its
        /// value, so the value given to the setter stays hidden. Only the public constructor leaves
        /// identityData null.
        /// </summary>
        public string Dic
        {
            get { return this.identityData != null ? this.identityData.getDic() : DIC; }
            set { DIC = value; }
        }

        public string Ico
        {
            get { return this.identityData != null ? this.identityData.getIco() : ICO; }
            set { ICO = value; }
        }

        public string IcDph
        {
            get { return this.identityData != null ? this.identityData.getIcDph() : ICDPH; }
            set { ICDPH = value; }
        }

        public string NazovFirmy
        {
            get { return this.identityData != null ? this.identityData.getCorporateBodyFullName() : nazovFirmy; }
            set { nazovFirmy = value; }
        }

        public string NazovOrganizacnejJednotky
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitName() : nazovOrganizacnejJednotky; }
            set { nazovOrganizacnejJednotky = value; }
        }

        public string DKP
        {
            get { return this.identityData != null ? this.identityData.getCashRegisterCode() : dkp; }
            set { dkp = value; }
        }

        public string TypPokladne
        {
            get { return this.identityData != null ? this.identityData.getCashRegisterType() : typPokladne; }
            set { typPokladne = value; }
        }

        /// <summary>
        /// The two flags read properties of IdentityData rather than calling getter methods like
        /// the string properties do.
        /// </summary>
        public bool JePlatcaDph
        {
            get { return this.identityData != null ? this.identityData.JePlatca : jePlatcaDph; }
            set { jePlatcaDph = value; }
        }

        public bool JeMobilna
        {
            get { return this.identityData != null ? this.identityData.JeMobilna : jeMobilna; }
            set { jeMobilna = value; }
        }

        public string Krajina
        {
            get { return this.identityData != null ? this.identityData.getCountry() : krajina; }
            set { krajina = value; }
        }

        public string Mesto
        {
            get { return this.identityData != null ? this.identityData.getMunicipality() : mesto; }
            set { mesto = value; }
        }

        public string Ulica
        {
            get { return this.identityData != null ? this.identityData.getStreetName() : ulica; }
            set { ulica = value; }
        }

        public string OrientacneCislo
        {
            get { return this.identityData != null ? this.identityData.getBuildingNumber() : orientacneCislo; }
            set { orientacneCislo = value; }
        }

        public string SupisneCislo
        {
            get { return this.identityData != null ? this.identityData.getPropertyRegistrationNumber() : supisneCislo; }
            set { supisneCislo = value; }
        }

        public string Psc
        {
            get { return this.identityData != null ? this.identityData.getPostalCode() : psc; }
            set { psc = value; }
        }

        /// <summary>
        /// The OrgJednotka properties follow the same pattern as the address properties above, but
        /// read the organization-unit address getters of IdentityData.
        /// </summary>
        public string OrgJednotkaMesto
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitMunicipality() : organizationUnitMunicipality; }
            set { organizationUnitMunicipality = value; }
        }

        public string OrgJednotkaUlica
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitStreetName() : organizationUnitStreetName; }
            set { organizationUnitStreetName = value; }
        }

        public string OrgJednotkaOrientacneCislo
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitBuildingNumber() : organizationUnitBuildingNumber; }
            set { organizationUnitBuildingNumber = value; }
        }

        public string OrgJednotkaSupineCislo
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitPropertyRegistrationNumber() : organizationUnitPropertyRegistrationNumber; }
            set { organizationUnitPropertyRegistrationNumber = value; }
        }

        public string OrgJednotkaPsc
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitPostalCode() : organizationUnitPostalCode; }
            set { organizationUnitPostalCode = value; }
        }

        public string OrgJednotkaKrajina
        {
            get { return this.identityData != null ? this.identityData.getOrganizationUnitCountry() : organizationUnitCountry; }
            set { organizationUnitCountry = value; }
        }
    }
}
