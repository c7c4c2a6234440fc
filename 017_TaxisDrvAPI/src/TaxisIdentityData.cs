/*
 * Builds an identity record from an IdentityData object. The converting constructor copies the tax
 * identifiers and corporate name. It then builds a nested organization unit with its own address,
 * plus a separate company address. Finally it copies many of the same values again into flat
 * string and flag properties. The nested and flat copies are independent fields, so changing one
 * later does not update the other. The parameterless constructor leaves every reference null and
 * every flag false, and valid is computed from the current values rather than stored.
 */
using System;
using TaxisDrv.WebClient;

namespace TaxisDrvAPI
{
    public class TaxisIdentityData
    {
        public TaxisIdentityData()
        { }

        /// <summary>
        /// Every value is read from iu during construction, so later changes to iu are not
        /// reflected. A null iu throws at the first getter call.
        /// </summary>
        public TaxisIdentityData(IdentityData iu)
        {
            dic = iu.getDic();
            ico = iu.getIco();
            icDph = iu.getIcDph();
            corporateBodyFullName = iu.getCorporateBodyFullName();

            // The organization unit gets the cash register code, the unit name and the unit's
            // address, with the postal code nested one level deeper in deliveryAddress.
            organizationUnit = new TaxisOrganizationUnit()
            {
                cashRegisterCode = iu.getCashRegisterCode(),
                organizationUnitName = iu.getOrganizationUnitName(),
                physicalAddress = new TaxisPhysicalAddress()
                {
                    buildingNumber = iu.getOrganizationUnitBuildingNumber(),
                    country = iu.getOrganizationUnitCountry(),
                    municipality = iu.getOrganizationUnitMunicipality(),
                    streetName = iu.getOrganizationUnitStreetName(),
                    propertyRegistrationNumber = iu.getOrganizationUnitPropertyRegistrationNumber(),
                    deliveryAddress = new TaxisDeliveryAddress
                    {
                        postalCode = iu.getOrganizationUnitPostalCode()
                    }
                }
            };
            // The cash register type is applied through a method after the initializer has created
            // the object, not as a property inside it.
            organizationUnit.SetCashRegisterType(iu.getCashRegisterType());

            // The company's own address, built from the non-unit getters in the same nested shape
            // as the unit address.
            physicalAddress = new TaxisPhysicalAddress()
            {
                buildingNumber = iu.getBuildingNumber(),
                country = iu.getCountry(),
                municipality = iu.getMunicipality(),
                propertyRegistrationNumber = iu.getPropertyRegistrationNumber(),
                streetName = iu.getStreetName(),
                deliveryAddress = new TaxisDeliveryAddress()
                {
                    postalCode = iu.getPostalCode()
                }
            };

            // Flat copies of the company name and address. nazovFirmy comes from the same getter
            // as corporateBodyFullName, and mesto, ulica, supisneCislo, orientacneCislo and psc
            // match physicalAddress at construction time.
            nazovFirmy = iu.getCorporateBodyFullName();
            nazovOrganizacnejJednotky = iu.getOrganizationUnitName();
            mesto = iu.getMunicipality();
            ulica = iu.getStreetName();
            supisneCislo = iu.getPropertyRegistrationNumber();
            orientacneCislo = iu.getBuildingNumber();
            psc = iu.getPostalCode();

            // Flat copies of the organization unit address, matching
            // organizationUnit.physicalAddress at construction time.
            orgJednotkaMesto = iu.getOrganizationUnitMunicipality();
            orgJednotkaUlica = iu.getOrganizationUnitStreetName();
            orgJednotkaSupineCislo = iu.getOrganizationUnitPropertyRegistrationNumber();
            orgJednotkaOrientacneCislo = iu.getOrganizationUnitBuildingNumber();
            orgJednotkaPsc = iu.getOrganizationUnitPostalCode();

            jeNeplatca = iu.JeNeplatca;
            jePlatca = iu.JePlatca;
            jePlatcaDph = iu.JePlatca;
            jeMobilna = iu.JeMobilna;
            jeStacionarna = iu.JeStacionarna;
        }

        private string _dic;
        public string dic
        {
            get { return _dic; }
            set { _dic = value; }
        }

        private string _ico;
        public string ico
        {
            get { return _ico; }
            set { _ico = value; }
        }

        private string _icDph;
        public string icDph
        {
            get { return _icDph; }
            set { _icDph = value; }
        }

        private string _corporateBodyFullName;
        public string corporateBodyFullName
        {
            get { return _corporateBodyFullName; }
            set { _corporateBodyFullName = value; }
        }

        /// <summary>
        /// Filled by the converting constructor and null after the parameterless one. valid
        /// dereferences it, so it must be set before valid can succeed.
        /// </summary>
        private TaxisOrganizationUnit _organizationUnit;
        public TaxisOrganizationUnit organizationUnit
        {
            get { return _organizationUnit; }
            set { _organizationUnit = value; }
        }

        /// <summary>
        /// Company address, separate from the organization unit address. It is null after the
        /// parameterless constructor.
        /// </summary>
        private TaxisPhysicalAddress _physicalAddress;
        public TaxisPhysicalAddress physicalAddress
        {
            get { return _physicalAddress; }
            set { _physicalAddress = value; }
        }

        private string _nazovFirmy;
        public string nazovFirmy
        {
            get { return _nazovFirmy; }
            set { _nazovFirmy = value; }
        }

        private string _nazovOrganizacnejJednotky;
        public string nazovOrganizacnejJednotky
        {
            get { return _nazovOrganizacnejJednotky; }
            set { _nazovOrganizacnejJednotky = value; }
        }

        private string _mesto;
        public string mesto
        {
            get { return _mesto; }
            set { _mesto = value; }
        }

        private string _ulica;
        public string ulica
        {
            get { return _ulica; }
            set { _ulica = value; }
        }

        private string _supisneCislo;
        public string supisneCislo
        {
            get { return _supisneCislo; }
            set { _supisneCislo = value; }
        }

        private string _orientacneCislo;
        public string orientacneCislo
        {
            get { return _orientacneCislo; }
            set { _orientacneCislo = value; }
        }

        private string _psc;
        public string psc
        {
            get { return _psc; }
            set { _psc = value; }
        }

        private string _orgJednotkaMesto;
        public string orgJednotkaMesto
        {
            get { return _orgJednotkaMesto; }
            set { _orgJednotkaMesto = value; }
        }

        private string _orgJednotkaUlica;
        public string orgJednotkaUlica
        {
            get { return _orgJednotkaUlica; }
            set { _orgJednotkaUlica = value; }
        }

        private string _orgJednotkaSupineCislo;
        public string orgJednotkaSupineCislo
        {
            get { return _orgJednotkaSupineCislo; }
            set { _orgJednotkaSupineCislo = value; }
        }

        private string _orgJednotkaOrientacneCislo;
        public string orgJednotkaOrientacneCislo
        {
            get { return _orgJednotkaOrientacneCislo; }
            set { _orgJednotkaOrientacneCislo = value; }
        }

        private string _orgJednotkaPsc;
        public string orgJednotkaPsc
        {
            get { return _orgJednotkaPsc; }
            set { _orgJednotkaPsc = value; }
        }

        private bool _jeNeplatca;
        public bool jeNeplatca
        {
            get { return _jeNeplatca; }
            set { _jeNeplatca = value; }
        }

        private bool _jePlatca;
        public bool jePlatca
        {
            get { return _jePlatca; }
            set { _jePlatca = value; }
        }

        private bool _jePlatcaDph;
        public bool jePlatcaDph
        {
            get { return _jePlatcaDph; }
            set { _jePlatcaDph = value; }
        }

        private bool _jeMobilna;
        public bool jeMobilna
        {
            get { return _jeMobilna; }
            set { _jeMobilna = value; }
        }

        private bool _jeStacionarna;
        public bool jeStacionarna
        {
            get { return _jeStacionarna; }
            set { _jeStacionarna = value; }
        }

        /// <summary>
        /// True only when dic and corporateBodyFullName are non-empty and both nested objects
        /// report valid themselves. The &amp;&amp; chain stops at the first false, so an empty dic
        /// returns false before the nested objects are touched. Otherwise organizationUnit and
        /// physicalAddress must be non-null, or reading valid throws.
        /// </summary>
        public bool valid
        {
            get
            {
                return !String.IsNullOrEmpty(dic)
                    && !String.IsNullOrEmpty(corporateBodyFullName)
                    && organizationUnit.valid
                    && physicalAddress.valid;
            }
            // Assigned values are discarded, and the getter always recomputes the result.
            set { }
        }
    }
}
