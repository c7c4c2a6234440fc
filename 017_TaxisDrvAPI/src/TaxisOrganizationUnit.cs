/*
 * Describes an organization unit: its name, physical address, cash register code and type.
 * Validity depends on the code and on the nested address's own check, and the type can be set from
 * text.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisOrganizationUnit
    {
        public TaxisOrganizationUnit()
        {
        }

        public string organizationUnitName { get; set; }

        public TaxisPhysicalAddress physicalAddress { get; set; }

        /// <summary>
        /// kod pokladnice na financnom urade
        ///  EET_Settings.registration_id
        /// 
        /// </summary>
        public string cashRegisterCode { get; set; }

        /// <summary>
        /// typ pokladnice standart, portable
        /// </summary>
        public CashRegisterType cashRegisterType { get; set; }

        /// <summary>
        /// True only when cashRegisterCode is non-empty and physicalAddress is present and valid.
        /// The empty setter discards assigned values, so the result is always recomputed.
        /// </summary>
        public bool valid
        { 
            get
            {
                return string.IsNullOrEmpty(this.cashRegisterCode) == false
                    && this.physicalAddress != null
                    && this.physicalAddress.valid;
            }
            set { }
        }

        /// <summary>
        ///	predpoklada, ze sa da rozoznat aj s malymi pismenkami
        /// </summary>
        /// <param name="type"></param>
        public void SetCashRegisterType(string type)
        {
            // Matching ignores case through ToUpper, so "portable" gives PORTABLE. Any other text
            // gives UNKNOWN, and type must not be null.
            switch (type.ToUpper())
            {
                case "STANDARD":
                    this.cashRegisterType = CashRegisterType.STANDARD;
                    break;
                case "PORTABLE":
                    this.cashRegisterType = CashRegisterType.PORTABLE;
                    break;
                default:
                    this.cashRegisterType = CashRegisterType.UNKNOWN;
                    break;
            }
        }
    }


}
